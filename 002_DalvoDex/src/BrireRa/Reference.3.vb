' Carries records between this program and a SOAP web service as plain XML-serializable classes:
' five classes describe an inventory count line, an item unit of measure, a picking task, an item
' and a location, each holding private backing fields behind public properties with no logic of
' their own. XmlSerializer drives all data flow, reading each public property to write an element
' and setting it back when a message is parsed, so property names and CLR types fix the element
' names and XML schema types. Every nullable numeric property is paired with an XmlIgnore Boolean
' ending in Specified that the serializer consults to decide whether the element is written at
' all, and no value setter touches that flag, so callers must set both. All five classes share one
' XML type namespace, so renaming a property or changing the namespace breaks matching with the
' service contract.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace BrireRa

    '<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="/com/sw/view/read/common/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VinInventoryCountsVo2SDO
        Inherits Object
        
        ''' <summary>
        ''' Backing store for InvcId; Nothing here means either the element was absent or it arrived
        ''' as xsi:nil, and only invcIdFieldSpecified tells the two apart after parsing.
        ''' </summary>
        Private invcIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Presence flag for InvcId, kept separate from the value so a Nullable(Of Long) can still
        ''' be left out of the XML entirely instead of being sent as nil.
        ''' </summary>
        Private invcIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' Nullable because a count line may come back without a task line reference; it has its
        ''' own presence flag for the same reason as the id above.
        ''' </summary>
        Private invcInventorytasklineIdField As System.Nullable(Of Long)
        
        Private invcInventorytasklineIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' Backing store for InvcLpnId; like every nullable Long in this class it is written as
        ''' xs:long, so values outside the 64-bit signed range cannot occur in either direction.
        ''' </summary>
        Private invcLpnIdField As System.Nullable(Of Long)
        
        Private invcLpnIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' Decimal rather than Double so counted quantities such as 2.5 round-trip exactly;
        ''' changing the type would change the xs:decimal schema type and the precision of stored
        ''' values.
        ''' </summary>
        Private invcQtyField As System.Nullable(Of Decimal)
        
        Private invcQtyFieldSpecified As Boolean
        
        ''' <summary>
        ''' String fields carry no Specified partner, so a Nothing value cannot be omitted; because
        ''' the property is IsNullable it is written as an empty element marked xsi:nil instead.
        ''' </summary>
        Private maiSkuField As String
        
        Private maiDescriptionField As String
        
        Private invcItemLotField As String
        
        ''' <summary>
        ''' Dates are kept as raw text, not DateTime, so no parsing or time-zone conversion happens
        ''' here; whatever format the service sends is returned unchanged and callers must parse it
        ''' themselves.
        ''' </summary>
        Private invcItemCreatedDateField As String
        
        Private invcItemExpiryDateField As String
        
        Private invcItemSerialField As String
        
        ''' <summary>
        ''' Weight is a Decimal like the quantity, so arithmetic on it stays exact, but it still
        ''' needs its flag set before it is transmitted.
        ''' </summary>
        Private invcItemWeightField As System.Nullable(Of Decimal)
        
        Private invcItemWeightFieldSpecified As Boolean
        
        ''' <summary>
        ''' The QA state arrives as a name string, not an id, so comparisons against it depend on
        ''' the exact text the service returns.
        ''' </summary>
        Private invcItemQaStateNameField As String
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property InvcId() As System.Nullable(Of Long)
            Get
                ' Returns Nothing both when the element was missing and when it was nil; check
                ' InvcIdSpecified to learn which case applied on a parsed response.
                Return Me.invcIdField
            End Get
            Set
                ' Assigning a value does not mark it present: setting InvcId = 42 while
                ' InvcIdSpecified stays False sends no InvcId element at all, so set both
                ' together.
                Me.invcIdField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property InvcIdSpecified() As Boolean
            Get
                ' XmlSerializer reads this flag before writing InvcId; when False the element is
                ' skipped, and when True with a Nothing value an xsi:nil element is written.
                Return Me.invcIdFieldSpecified
            End Get
            Set
                ' The deserializer sets this to True whenever an InvcId element appears in
                ' incoming XML, including a nil one, and leaves it False otherwise.
                Me.invcIdFieldSpecified = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property InvcInventorytasklineId() As System.Nullable(Of Long)
            Get
                ' Returns the stored task line id; it is meaningful only when
                ' InvcInventorytasklineIdSpecified is True, since a default instance holds Nothing
                ' with the flag False.
                Return Me.invcInventorytasklineIdField
            End Get
            Set
                Me.invcInventorytasklineIdField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property InvcInventorytasklineIdSpecified() As Boolean
            Get
                Return Me.invcInventorytasklineIdFieldSpecified
            End Get
            Set
                ' Clearing this flag is the way to drop the element from an outgoing message
                ' without discarding the stored value, which stays readable through the property.
                Me.invcInventorytasklineIdFieldSpecified = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property InvcLpnId() As System.Nullable(Of Long)
            Get
                Return Me.invcLpnIdField
            End Get
            Set
                ' Stores the value only; an LPN id of 0 is still a real value and is written
                ' whenever the flag is True, unlike Nothing which becomes xsi:nil.
                Me.invcLpnIdField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property InvcLpnIdSpecified() As Boolean
            Get
                Return Me.invcLpnIdFieldSpecified
            End Get
            Set
                Me.invcLpnIdFieldSpecified = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property InvcQty() As System.Nullable(Of Decimal)
            Get
                ' Returns the exact decimal quantity; a parsed value of 10.000 keeps its scale, so
                ' formatting it directly may show trailing zeros.
                Return Me.invcQtyField
            End Get
            Set
                ' Does not validate sign or range, so negative or zero quantities are accepted and
                ' sent as given once InvcQtySpecified is True.
                Me.invcQtyField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property InvcQtySpecified() As Boolean
            Get
                Return Me.invcQtyFieldSpecified
            End Get
            Set
                ' Set True alongside InvcQty when building a request; forgetting it is the usual
                ' reason a quantity silently disappears from the outgoing XML.
                Me.invcQtyFieldSpecified = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiSku() As String
            Get
                ' Returns the SKU text as received; an absent element and an xsi:nil element both
                ' yield Nothing, while an empty element yields an empty string.
                Return Me.maiSkuField
            End Get
            Set
                Me.maiSkuField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiDescription() As String
            Get
                Return Me.maiDescriptionField
            End Get
            Set
                Me.maiDescriptionField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property InvcItemLot() As String
            Get
                Return Me.invcItemLotField
            End Get
            Set
                Me.invcItemLotField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property InvcItemCreatedDate() As String
            Get
                ' Hands back the date text unparsed, so two values in different formats compare
                ' unequal even when they name the same day.
                Return Me.invcItemCreatedDateField
            End Get
            Set
                Me.invcItemCreatedDateField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property InvcItemExpiryDate() As String
            Get
                Return Me.invcItemExpiryDateField
            End Get
            Set
                ' Accepts any string; no check ensures the expiry date follows the created date or
                ' even looks like a date.
                Me.invcItemExpiryDateField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property InvcItemSerial() As String
            Get
                Return Me.invcItemSerialField
            End Get
            Set
                Me.invcItemSerialField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property InvcItemWeight() As System.Nullable(Of Decimal)
            Get
                ' Returns the weight only as reliable as InvcItemWeightSpecified allows; a Nothing
                ' value with the flag True came from an explicit nil element.
                Return Me.invcItemWeightField
            End Get
            Set
                Me.invcItemWeightField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property InvcItemWeightSpecified() As Boolean
            Get
                Return Me.invcItemWeightFieldSpecified
            End Get
            Set
                ' Controls emission of InvcItemWeight exactly as the other Specified flags do:
                ' False omits the element regardless of the stored weight.
                Me.invcItemWeightFieldSpecified = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property InvcItemQaStateName() As String
            Get
                Return Me.invcItemQaStateNameField
            End Get
            Set
                ' Stores the QA state name as given; because it is IsNullable, assigning Nothing
                ' sends a nil element rather than omitting it.
                Me.invcItemQaStateNameField = value
            End Set
        End Property
    End Class
    
    '<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="/com/sw/view/read/common/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TmtItemUomsSDO
        Inherits Object
        
        ''' <summary>
        ''' Backing store for ItuId; this class follows the same value-plus-flag pattern for all
        ''' four of its numeric members.
        ''' </summary>
        Private ituIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Presence flag for ItuId; a new TmtItemUomsSDO starts with all four flags False, so a
        ''' freshly created instance sends only its string elements.
        ''' </summary>
        Private ituIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' Links the unit-of-measure row to an item id as a nullable Long; nothing here checks that
        ''' the id matches an item the caller holds.
        ''' </summary>
        Private ituItemIdField As System.Nullable(Of Long)
        
        Private ituItemIdFieldSpecified As Boolean
        
        Private ituUomIdField As System.Nullable(Of Long)
        
        Private ituUomIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' Conversion factor stored as Decimal so a value such as 12 or 0.5 survives exactly when
        ''' quantities are multiplied by it.
        ''' </summary>
        Private ituEachValueField As System.Nullable(Of Decimal)
        
        Private ituEachValueFieldSpecified As Boolean
        
        ''' <summary>
        ''' EAN code held as text so leading zeros are preserved; storing it as a number would drop
        ''' them.
        ''' </summary>
        Private ituEanCodeField As String
        
        Private uomCodeField As String
        
        Private uomDescriptionField As String
        
        ''' <summary>
        ''' UomDefault is a String, not a Boolean, so callers must compare against the exact text
        ''' the service uses rather than test it as a flag.
        ''' </summary>
        Private uomDefaultField As String
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ItuId() As System.Nullable(Of Long)
            Get
                Return Me.ituIdField
            End Get
            Set
                ' Sets the id without marking it present; ItuIdSpecified must also be set True
                ' before the id appears in a request.
                Me.ituIdField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ItuIdSpecified() As Boolean
            Get
                Return Me.ituIdFieldSpecified
            End Get
            Set
                ' Read back True after parsing only when the ItuId element was present in the
                ' response, nil or not.
                Me.ituIdFieldSpecified = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ItuItemId() As System.Nullable(Of Long)
            Get
                ' Returns the item id this unit belongs to, Nothing when the response lacked it or
                ' sent it as nil.
                Return Me.ituItemIdField
            End Get
            Set
                Me.ituItemIdField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ItuItemIdSpecified() As Boolean
            Get
                Return Me.ituItemIdFieldSpecified
            End Get
            Set
                Me.ituItemIdFieldSpecified = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ItuUomId() As System.Nullable(Of Long)
            Get
                Return Me.ituUomIdField
            End Get
            Set
                ' Accepts any Long including 0 or negatives; there is no lookup against known
                ' units of measure.
                Me.ituUomIdField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ItuUomIdSpecified() As Boolean
            Get
                Return Me.ituUomIdFieldSpecified
            End Get
            Set
                Me.ituUomIdFieldSpecified = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ItuEachValue() As System.Nullable(Of Decimal)
            Get
                ' Returns the factor untouched; dividing by it when it is Nothing or 0 must be
                ' guarded by the caller.
                Return Me.ituEachValueField
            End Get
            Set
                ' Storing a factor does not flag it for sending; pair it with
                ' ItuEachValueSpecified = True.
                Me.ituEachValueField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ItuEachValueSpecified() As Boolean
            Get
                Return Me.ituEachValueFieldSpecified
            End Get
            Set
                ' When False the factor is dropped from outgoing XML even if ItuEachValue holds a
                ' number.
                Me.ituEachValueFieldSpecified = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ItuEanCode() As String
            Get
                Return Me.ituEanCodeField
            End Get
            Set
                ' Stores the code text verbatim; Nothing becomes an xsi:nil element because
                ' strings here have no presence flag.
                Me.ituEanCodeField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property UomCode() As String
            Get
                Return Me.uomCodeField
            End Get
            Set
                ' Unit code stored as text; no check ties it to UomDescription or ItuUomId, so the
                ' three can disagree.
                Me.uomCodeField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property UomDescription() As String
            Get
                Return Me.uomDescriptionField
            End Get
            Set
                Me.uomDescriptionField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property UomDefault() As String
            Get
                Return Me.uomDefaultField
            End Get
            Set
                ' Any text is accepted, including an empty string, which is written as an empty
                ' element rather than nil.
                Me.uomDefaultField = value
            End Set
        End Property
    End Class
    
    '<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="/com/sw/view/read/common/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VobPickingTaskVo3SDO
        Inherits Object
        
        ''' <summary>
        ''' Backing store for TpkId; this class mixes Long ids, an Integer count and Double
        ''' quantities, each with its own presence flag.
        ''' </summary>
        Private tpkIdField As System.Nullable(Of Long)
        
        Private tpkIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' Task id stored separately from TpkId, so the two ids can differ and neither is derived
        ''' from the other.
        ''' </summary>
        Private tpkTaskIdField As System.Nullable(Of Long)
        
        Private tpkTaskIdFieldSpecified As Boolean
        
        Private tpkProcessOrderIdField As System.Nullable(Of Long)
        
        Private tpkProcessOrderIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' Current line id is nullable so a task with no line in progress can be represented as
        ''' Nothing or left out.
        ''' </summary>
        Private tpkCurrentlineIdField As System.Nullable(Of Long)
        
        Private tpkCurrentlineIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' Destination type is text paired with the numeric destination id below; nothing keeps the
        ''' two consistent.
        ''' </summary>
        Private tpkLocationdstTypeField As String
        
        ''' <summary>
        ''' Destination id as a nullable Long; TpkLocationdst carries a separate text form that is
        ''' not derived from it.
        ''' </summary>
        Private tpkLocationdstIdField As System.Nullable(Of Long)
        
        Private tpkLocationdstIdFieldSpecified As Boolean
        
        Private tpkLocationdstField As String
        
        ''' <summary>
        ''' Nullable Integer rather than Long, so a line count is limited to the 32-bit signed range
        ''' and maps to xs:int.
        ''' </summary>
        Private tobPktasklinesCountField As System.Nullable(Of Integer)
        
        Private tobPktasklinesCountFieldSpecified As Boolean
        
        ''' <summary>
        ''' Quantities here are Double, unlike the Decimal quantities elsewhere in this file, so a
        ''' value like 0.1 is stored in binary floating point and may not add up exactly.
        ''' </summary>
        Private tplQtyField As System.Nullable(Of Double)
        
        Private tplQtyFieldSpecified As Boolean
        
        ''' <summary>
        ''' Selected quantity as Double; subtracting it from TplQty can leave tiny rounding
        ''' residues, so comparisons should allow a tolerance.
        ''' </summary>
        Private tplQtySelectedField As System.Nullable(Of Double)
        
        Private tplQtySelectedFieldSpecified As Boolean
        
        ''' <summary>
        ''' Progress as Double with its own presence flag; no range such as 0 to 100 or 0 to 1 is
        ''' enforced here.
        ''' </summary>
        Private tplTaskProgressField As System.Nullable(Of Double)
        
        Private tplTaskProgressFieldSpecified As Boolean
        
        Private proTypeField As String
        
        Private potPackingField As String
        
        ''' <summary>
        ''' The validate settings are strings, not Booleans, so their meaning depends on the exact
        ''' text values the service sends.
        ''' </summary>
        Private tpkValidateLpnField As String
        
        Private tpkValidateSkuField As String
        
        Private tpkValidateLocationField As String
        
        ''' <summary>
        ''' Pallet-complete state is text as well; tests against it must match the service's
        ''' spelling and case.
        ''' </summary>
        Private tpkPalletCompleteField As String
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TpkId() As System.Nullable(Of Long)
            Get
                Return Me.tpkIdField
            End Get
            Set
                ' Stores the task row id without setting TpkIdSpecified, so a request built with
                ' only this assignment omits the id.
                Me.tpkIdField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TpkIdSpecified() As Boolean
            Get
                Return Me.tpkIdFieldSpecified
            End Get
            Set
                ' XmlSerializer skips TpkId on output while this is False and sets it True when
                ' parsing finds the element.
                Me.tpkIdFieldSpecified = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TpkTaskId() As System.Nullable(Of Long)
            Get
                Return Me.tpkTaskIdField
            End Get
            Set
                Me.tpkTaskIdField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TpkTaskIdSpecified() As Boolean
            Get
                Return Me.tpkTaskIdFieldSpecified
            End Get
            Set
                Me.tpkTaskIdFieldSpecified = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TpkProcessOrderId() As System.Nullable(Of Long)
            Get
                Return Me.tpkProcessOrderIdField
            End Get
            Set
                ' Accepts any Long for the process order id; the matching flag still decides
                ' whether it is sent.
                Me.tpkProcessOrderIdField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TpkProcessOrderIdSpecified() As Boolean
            Get
                Return Me.tpkProcessOrderIdFieldSpecified
            End Get
            Set
                Me.tpkProcessOrderIdFieldSpecified = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TpkCurrentlineId() As System.Nullable(Of Long)
            Get
                Return Me.tpkCurrentlineIdField
            End Get
            Set
                ' Replacing the current line id here leaves TpkCurrentlineIdSpecified unchanged,
                ' so an earlier True or False carries over.
                Me.tpkCurrentlineIdField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TpkCurrentlineIdSpecified() As Boolean
            Get
                Return Me.tpkCurrentlineIdFieldSpecified
            End Get
            Set
                Me.tpkCurrentlineIdFieldSpecified = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TpkLocationdstType() As String
            Get
                Return Me.tpkLocationdstTypeField
            End Get
            Set
                ' Destination type text is stored as given; Nothing yields a nil element since
                ' this string has no presence flag.
                Me.tpkLocationdstTypeField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TpkLocationdstId() As System.Nullable(Of Long)
            Get
                Return Me.tpkLocationdstIdField
            End Get
            Set
                ' Destination id is written only when TpkLocationdstIdSpecified is True; a Nothing
                ' value with the flag set yields a nil element.
                Me.tpkLocationdstIdField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TpkLocationdstIdSpecified() As Boolean
            Get
                Return Me.tpkLocationdstIdFieldSpecified
            End Get
            Set
                ' Toggling this flag is the only way to leave the destination id out of a request
                ' while keeping it in the object.
                Me.tpkLocationdstIdFieldSpecified = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TpkLocationdst() As String
            Get
                Return Me.tpkLocationdstField
            End Get
            Set
                Me.tpkLocationdstField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TobPktasklinesCount() As System.Nullable(Of Integer)
            Get
                Return Me.tobPktasklinesCountField
            End Get
            Set
                ' Stores a count of lines; assigning a value larger than Integer.MaxValue fails at
                ' conversion rather than here.
                Me.tobPktasklinesCountField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TobPktasklinesCountSpecified() As Boolean
            Get
                Return Me.tobPktasklinesCountFieldSpecified
            End Get
            Set
                ' When False the line count is omitted even if TobPktasklinesCount holds a value
                ' such as 0.
                Me.tobPktasklinesCountFieldSpecified = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TplQty() As System.Nullable(Of Double)
            Get
                Return Me.tplQtyField
            End Get
            Set
                ' Stores the Double as given, including NaN or infinity, which the serializer
                ' writes using its own text forms.
                Me.tplQtyField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TplQtySpecified() As Boolean
            Get
                Return Me.tplQtyFieldSpecified
            End Get
            Set
                Me.tplQtyFieldSpecified = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TplQtySelected() As System.Nullable(Of Double)
            Get
                Return Me.tplQtySelectedField
            End Get
            Set
                ' Selected quantity is not checked against TplQty, so a value above the required
                ' quantity is accepted.
                Me.tplQtySelectedField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TplQtySelectedSpecified() As Boolean
            Get
                Return Me.tplQtySelectedFieldSpecified
            End Get
            Set
                ' Must be True for TplQtySelected to be transmitted; after parsing it shows
                ' whether the element was present.
                Me.tplQtySelectedFieldSpecified = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TplTaskProgress() As System.Nullable(Of Double)
            Get
                Return Me.tplTaskProgressField
            End Get
            Set
                ' Progress is stored without range checks or recomputation from the quantities
                ' above.
                Me.tplTaskProgressField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TplTaskProgressSpecified() As Boolean
            Get
                Return Me.tplTaskProgressFieldSpecified
            End Get
            Set
                ' Controls emission of TplTaskProgress; False drops the element whatever progress
                ' value is held.
                Me.tplTaskProgressFieldSpecified = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ProType() As String
            Get
                Return Me.proTypeField
            End Get
            Set
                Me.proTypeField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property PotPacking() As String
            Get
                Return Me.potPackingField
            End Get
            Set
                Me.potPackingField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TpkValidateLpn() As String
            Get
                Return Me.tpkValidateLpnField
            End Get
            Set
                ' Any string is accepted for the LPN validation setting; Nothing is sent as a nil
                ' element.
                Me.tpkValidateLpnField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TpkValidateSku() As String
            Get
                Return Me.tpkValidateSkuField
            End Get
            Set
                Me.tpkValidateSkuField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TpkValidateLocation() As String
            Get
                Return Me.tpkValidateLocationField
            End Get
            Set
                Me.tpkValidateLocationField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TpkPalletComplete() As String
            Get
                Return Me.tpkPalletCompleteField
            End Get
            Set
                ' Pallet-complete text is stored verbatim; no other property changes when it is
                ' set.
                Me.tpkPalletCompleteField = value
            End Set
        End Property
    End Class
    
    '<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="/com/sw/view/read/common/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VmtItemsVo5SDO
        Inherits Object
        
        ''' <summary>
        ''' Backing store for MaiId; this class carries both numeric ids and their text codes side
        ''' by side.
        ''' </summary>
        Private maiIdField As System.Nullable(Of Long)
        
        Private maiIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' Owner id as a nullable Long with its own presence flag, independent of the item id above
        ''' it.
        ''' </summary>
        Private maiOwnerIdField As System.Nullable(Of Long)
        
        Private maiOwnerIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' Primary SKU text; a second SKU is kept in a separate field and neither is derived from
        ''' the other.
        ''' </summary>
        Private maiSkuField As String
        
        Private maiSku2Field As String
        
        Private maiDescriptionField As String
        
        ''' <summary>
        ''' Item type id; its description arrives in IttDescription and is not looked up from this
        ''' id.
        ''' </summary>
        Private maiItemtypeIdField As System.Nullable(Of Long)
        
        Private maiItemtypeIdFieldSpecified As Boolean
        
        Private ittDescriptionField As String
        
        ''' <summary>
        ''' Handling unit id as a nullable Long, paired with the text code in uomHandlingCodeField
        ''' that nothing here keeps in step.
        ''' </summary>
        Private maiUomHandlingIdField As System.Nullable(Of Long)
        
        Private maiUomHandlingIdFieldSpecified As Boolean
        
        Private uomHandlingCodeField As String
        
        ''' <summary>
        ''' Packing unit id, independent of the handling unit; both may hold the same or different
        ''' ids.
        ''' </summary>
        Private maiUomPackingIdField As System.Nullable(Of Long)
        
        Private maiUomPackingIdFieldSpecified As Boolean
        
        Private uomPackingCodeField As String
        
        ''' <summary>
        ''' Packaging amount as Decimal so factors stay exact; it has its own Specified flag like
        ''' the other numbers.
        ''' </summary>
        Private maiPackagingField As System.Nullable(Of Decimal)
        
        Private maiPackagingFieldSpecified As Boolean
        
        ''' <summary>
        ''' Tolerance as Decimal with no range enforced; a negative value is stored and sent as
        ''' given.
        ''' </summary>
        Private maiToleranceField As System.Nullable(Of Decimal)
        
        Private maiToleranceFieldSpecified As Boolean
        
        Private maiLotField As String
        
        Private maiCreatedDateField As String
        
        Private maiExpiryDateField As String
        
        Private maiSerialNumberField As String
        
        ''' <summary>
        ''' Default QA state is a nullable Long id here, while count lines carry a QA state name
        ''' string, so the two cannot be compared directly.
        ''' </summary>
        Private maiQaStateDefaultField As System.Nullable(Of Long)
        
        Private maiQaStateDefaultFieldSpecified As Boolean
        
        ''' <summary>
        ''' Handling EAN as text so leading zeros survive; no check ties it to the handling unit
        ''' code.
        ''' </summary>
        Private eanHandlingField As String
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiId() As System.Nullable(Of Long)
            Get
                Return Me.maiIdField
            End Get
            Set
                ' Setting the item id leaves MaiIdSpecified untouched, so the id is absent from
                ' output until the flag is set too.
                Me.maiIdField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property MaiIdSpecified() As Boolean
            Get
                Return Me.maiIdFieldSpecified
            End Get
            Set
                ' XmlSerializer writes MaiId only while this is True; parsing sets it True when
                ' the element is present.
                Me.maiIdFieldSpecified = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiOwnerId() As System.Nullable(Of Long)
            Get
                Return Me.maiOwnerIdField
            End Get
            Set
                Me.maiOwnerIdField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property MaiOwnerIdSpecified() As Boolean
            Get
                Return Me.maiOwnerIdFieldSpecified
            End Get
            Set
                Me.maiOwnerIdFieldSpecified = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiSku() As String
            Get
                Return Me.maiSkuField
            End Get
            Set
                ' Stores the SKU text; because it is IsNullable without a flag, Nothing is sent as
                ' a nil element rather than omitted.
                Me.maiSkuField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiSku2() As String
            Get
                Return Me.maiSku2Field
            End Get
            Set
                Me.maiSku2Field = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiDescription() As String
            Get
                Return Me.maiDescriptionField
            End Get
            Set
                Me.maiDescriptionField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiItemtypeId() As System.Nullable(Of Long)
            Get
                Return Me.maiItemtypeIdField
            End Get
            Set
                Me.maiItemtypeIdField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property MaiItemtypeIdSpecified() As Boolean
            Get
                Return Me.maiItemtypeIdFieldSpecified
            End Get
            Set
                Me.maiItemtypeIdFieldSpecified = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IttDescription() As String
            Get
                Return Me.ittDescriptionField
            End Get
            Set
                Me.ittDescriptionField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiUomHandlingId() As System.Nullable(Of Long)
            Get
                Return Me.maiUomHandlingIdField
            End Get
            Set
                ' Changing the handling unit id does not update UomHandlingCode, so the pair can
                ' drift apart.
                Me.maiUomHandlingIdField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property MaiUomHandlingIdSpecified() As Boolean
            Get
                Return Me.maiUomHandlingIdFieldSpecified
            End Get
            Set
                Me.maiUomHandlingIdFieldSpecified = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property UomHandlingCode() As String
            Get
                Return Me.uomHandlingCodeField
            End Get
            Set
                ' Handling unit code text stored verbatim with no check against MaiUomHandlingId.
                Me.uomHandlingCodeField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiUomPackingId() As System.Nullable(Of Long)
            Get
                Return Me.maiUomPackingIdField
            End Get
            Set
                Me.maiUomPackingIdField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property MaiUomPackingIdSpecified() As Boolean
            Get
                Return Me.maiUomPackingIdFieldSpecified
            End Get
            Set
                Me.maiUomPackingIdFieldSpecified = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property UomPackingCode() As String
            Get
                Return Me.uomPackingCodeField
            End Get
            Set
                Me.uomPackingCodeField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiPackaging() As System.Nullable(Of Decimal)
            Get
                Return Me.maiPackagingField
            End Get
            Set
                ' Stores the packaging value only; MaiPackagingSpecified decides whether it
                ' reaches the XML.
                Me.maiPackagingField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property MaiPackagingSpecified() As Boolean
            Get
                Return Me.maiPackagingFieldSpecified
            End Get
            Set
                ' False keeps MaiPackaging out of outgoing messages even when a number such as 12
                ' is stored.
                Me.maiPackagingFieldSpecified = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiTolerance() As System.Nullable(Of Decimal)
            Get
                Return Me.maiToleranceField
            End Get
            Set
                ' Tolerance is stored as given; no comparison against quantities happens here.
                Me.maiToleranceField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property MaiToleranceSpecified() As Boolean
            Get
                Return Me.maiToleranceFieldSpecified
            End Get
            Set
                Me.maiToleranceFieldSpecified = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiLot() As String
            Get
                Return Me.maiLotField
            End Get
            Set
                Me.maiLotField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiCreatedDate() As String
            Get
                Return Me.maiCreatedDateField
            End Get
            Set
                Me.maiCreatedDateField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiExpiryDate() As String
            Get
                Return Me.maiExpiryDateField
            End Get
            Set
                Me.maiExpiryDateField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiSerialNumber() As String
            Get
                Return Me.maiSerialNumberField
            End Get
            Set
                Me.maiSerialNumberField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiQaStateDefault() As System.Nullable(Of Long)
            Get
                Return Me.maiQaStateDefaultField
            End Get
            Set
                ' Accepts any Long as the default QA state; Nothing with the flag True is sent as
                ' nil.
                Me.maiQaStateDefaultField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property MaiQaStateDefaultSpecified() As Boolean
            Get
                Return Me.maiQaStateDefaultFieldSpecified
            End Get
            Set
                ' Presence flag for MaiQaStateDefault, set by the deserializer when the element
                ' appears.
                Me.maiQaStateDefaultFieldSpecified = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property EanHandling() As String
            Get
                Return Me.eanHandlingField
            End Get
            Set
                ' EAN text stored as given; an empty string is written as an empty element,
                ' Nothing as nil.
                Me.eanHandlingField = value
            End Set
        End Property
    End Class
    
    '<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="/com/sw/view/read/common/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VlyLocationsVo1SDO
        Inherits Object
        
        ''' <summary>
        ''' Backing store for LocId; the location record uses the same value-plus-flag pattern for
        ''' its three numeric members.
        ''' </summary>
        Private locIdField As System.Nullable(Of Long)
        
        Private locIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' Depot id as a nullable Long with its own presence flag, so a location can be sent
        ''' without a depot.
        ''' </summary>
        Private locDepotIdField As System.Nullable(Of Long)
        
        Private locDepotIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' Location type as text; its meaning depends on the values the service uses.
        ''' </summary>
        Private locTypeField As String
        
        ''' <summary>
        ''' Reference is a nullable Long, not text, so it maps to xs:long and needs
        ''' LocReferenceSpecified to be sent.
        ''' </summary>
        Private locReferenceField As System.Nullable(Of Long)
        
        Private locReferenceFieldSpecified As Boolean
        
        Private locCodeField As String
        
        Private locDescriptionField As String
        
        ''' <summary>
        ''' State is a String, so checks against it must match the service's exact text.
        ''' </summary>
        Private locStateField As String
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LocId() As System.Nullable(Of Long)
            Get
                Return Me.locIdField
            End Get
            Set
                ' Setting the id leaves LocIdSpecified as it was; set the flag True for the id to
                ' appear in a request.
                Me.locIdField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LocIdSpecified() As Boolean
            Get
                Return Me.locIdFieldSpecified
            End Get
            Set
                ' When False, LocId is left out of outgoing XML; after parsing it shows whether
                ' the element came back.
                Me.locIdFieldSpecified = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LocDepotId() As System.Nullable(Of Long)
            Get
                Return Me.locDepotIdField
            End Get
            Set
                ' Stores the depot id with no check that the depot exists.
                Me.locDepotIdField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LocDepotIdSpecified() As Boolean
            Get
                Return Me.locDepotIdFieldSpecified
            End Get
            Set
                ' Controls emission of LocDepotId in the same way as the other Specified flags in
                ' this file.
                Me.locDepotIdFieldSpecified = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LocType() As String
            Get
                Return Me.locTypeField
            End Get
            Set
                Me.locTypeField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LocReference() As System.Nullable(Of Long)
            Get
                Return Me.locReferenceField
            End Get
            Set
                ' Stores the reference as given; 0 is a real value and is written when the flag is
                ' True.
                Me.locReferenceField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LocReferenceSpecified() As Boolean
            Get
                Return Me.locReferenceFieldSpecified
            End Get
            Set
                ' Presence flag for LocReference; a new instance starts with it False, so the
                ' reference is not sent by default.
                Me.locReferenceFieldSpecified = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LocCode() As String
            Get
                Return Me.locCodeField
            End Get
            Set
                Me.locCodeField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LocDescription() As String
            Get
                Return Me.locDescriptionField
            End Get
            Set
                Me.locDescriptionField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LocState() As String
            Get
                Return Me.locStateField
            End Get
            Set
                ' Stores the state text verbatim; Nothing is sent as a nil element because this
                ' string has no presence flag.
                Me.locStateField = value
            End Set
        End Property
    End Class
    
End Namespace
