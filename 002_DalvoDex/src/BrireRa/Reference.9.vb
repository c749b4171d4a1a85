' Defines three plain data shapes that XmlSerializer maps to and from XML: TlyRackPositionsVOSDO
' under the write namespace, and VinLpnsVo3SDO and VmtItemsVo1SDO under the read namespace. None
' of them has logic. Most value-typed properties are paired with an XmlIgnore Boolean of the same
' name plus Specified. The serializer reads that flag to decide whether to write the element, and
' sets it to True when it finds the element while reading. A caller must set both the value and
' its flag before serializing, because the flags default to False and an unflagged value is
' silently left out.
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace BrireRa

    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over these auto-property accessors.
    ''' DesignerCategory("code") makes the class open as code rather than in a designer. The XmlType
    ''' namespace qualifies this type when the serializer reads or writes it, so it must match the
    ''' namespace the other side of the exchange uses.
    ''' </summary>
    <DebuggerStepThrough()> _
    <DesignerCategory("code")> _
    <XmlType(Namespace:="/com/sw/view/write/common/")> _
    Public Class TlyRackPositionsVOSDO

        ''' <summary>
        ''' The serializer needs a public parameterless constructor to create instances while
        ''' reading. Every property therefore starts at its type default: 0, Nothing,
        ''' DateTime.MinValue or False.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' This is a plain Long with a flag. Setting RcpId = 5 while RcpIdSpecified stays False
        ''' writes no RcpId element at all. After reading, a False flag means the element was absent
        ''' and 0 is only the default.
        ''' </summary>
        Public Property RcpId As Long
        <XmlIgnore()> _
        Public Property RcpIdSpecified As Boolean
        Public Property RcpLaneId As Long
        <XmlIgnore()> _
        Public Property RcpLaneIdSpecified As Boolean
        Public Property RcpColumn As Integer
        <XmlIgnore()> _
        Public Property RcpColumnSpecified As Boolean
        Public Property RcpHeight As Integer
        <XmlIgnore()> _
        Public Property RcpHeightSpecified As Boolean
        Public Property RcpDepth As Integer
        <XmlIgnore()> _
        Public Property RcpDepthSpecified As Boolean
        ''' <summary>
        ''' String properties here have no flag and no IsNullable. A Nothing value is omitted from
        ''' the output, and any other value, including an empty string, is written.
        ''' </summary>
        Public Property RcpType As String
        Public Property RcpRackTypeId As Long
        <XmlIgnore()> _
        Public Property RcpRackTypeIdSpecified As Boolean
        Public Property RcpMultireference As String
        ''' <summary>
        ''' This property combines IsNullable and a flag, giving three outcomes. With the flag False
        ''' the element is omitted. With the flag True and the value Nothing, an element marked
        ''' xsi:nil is written. With the flag True and the value 7, the element contains 7.
        ''' </summary>
        <XmlElement(IsNullable:=True)> _
        Public Property RcpOwnerId As Nullable(Of Long)
        <XmlIgnore()> _
        Public Property RcpOwnerIdSpecified As Boolean
        <XmlElement(IsNullable:=True)> _
        Public Property RcpItemId As Nullable(Of Long)
        <XmlIgnore()> _
        Public Property RcpItemIdSpecified As Boolean
        <XmlElement(IsNullable:=True)> _
        Public Property RcpWidthSize As Nullable(Of Decimal)
        <XmlIgnore()> _
        Public Property RcpWidthSizeSpecified As Boolean
        <XmlElement(IsNullable:=True)> _
        Public Property RcpHeightSize As Nullable(Of Decimal)
        <XmlIgnore()> _
        Public Property RcpHeightSizeSpecified As Boolean
        <XmlElement(IsNullable:=True)> _
        Public Property RcpDepthSize As Nullable(Of Long)
        <XmlIgnore()> _
        Public Property RcpDepthSizeSpecified As Boolean
        Public Property RcpState As String
        <XmlElement(IsNullable:=True)> _
        Public Property RcpInputAreaId As Nullable(Of Long)
        <XmlIgnore()> _
        Public Property RcpInputAreaIdSpecified As Boolean
        <XmlElement(IsNullable:=True)> _
        Public Property RcpSupplyAreaId As Nullable(Of Long)
        <XmlIgnore()> _
        Public Property RcpSupplyAreaIdSpecified As Boolean
        <XmlElement(IsNullable:=True)> _
        Public Property RcpPickingAreaId As Nullable(Of Long)
        <XmlIgnore()> _
        Public Property RcpPickingAreaIdSpecified As Boolean
        Public Property RcpCreatedBy As String
        ''' <summary>
        ''' This is a non-nullable DateTime. If RcpCreatedOnSpecified is set True without assigning
        ''' a date, DateTime.MinValue is written, because this property cannot express "no value"
        ''' except by leaving the flag False.
        ''' </summary>
        Public Property RcpCreatedOn As DateTime
        <XmlIgnore()> _
        Public Property RcpCreatedOnSpecified As Boolean
        Public Property RcpModifiedBy As String
        Public Property RcpModifiedOn As DateTime
        <XmlIgnore()> _
        Public Property RcpModifiedOnSpecified As Boolean
        Public Property RcpVersion As Long
        <XmlIgnore()> _
        Public Property RcpVersionSpecified As Boolean
        Public Property RcpDeleted As String
        <XmlElement(IsNullable:=True)> _
        Public Property RcpUomId As Nullable(Of Long)
        <XmlIgnore()> _
        Public Property RcpUomIdSpecified As Boolean
        ''' <summary>
        ''' The Lan and Sec properties follow the same flag rule. They are written as sibling
        ''' elements of the Rcp ones inside the same element, not as a nested object.
        ''' </summary>
        Public Property LanId As Long
        <XmlIgnore()> _
        Public Property LanIdSpecified As Boolean
        Public Property LanCode As String
        Public Property SecId As Long
        <XmlIgnore()> _
        Public Property SecIdSpecified As Boolean
        Public Property SecDepotId As Long
        <XmlIgnore()> _
        Public Property SecDepotIdSpecified As Boolean

    End Class

    ''' <summary>
    ''' Every property in this class carries IsNullable, so a property that is written but holds
    ''' Nothing appears as a nil element rather than disappearing. Only the Long-typed properties
    ''' have Specified flags.
    ''' </summary>
    <DebuggerStepThrough()> _
    <XmlType(Namespace:="/com/sw/view/read/common/")> _
    <DesignerCategory("code")> _
    Public Class VinLpnsVo3SDO

        Public Sub New()
        End Sub

        <XmlElement(IsNullable:=True)> _
        Public Property LpnId As Nullable(Of Long)
        <XmlIgnore()> _
        Public Property LpnIdSpecified As Boolean
        ''' <summary>
        ''' Unlike the unmarked strings in the rack class, a Nothing string here is written as a nil
        ''' element. On reading, a nil element yields Nothing, while an empty element yields an
        ''' empty string.
        ''' </summary>
        <XmlElement(IsNullable:=True)> _
        Public Property LpnCode As String
        <XmlElement(IsNullable:=True)> _
        Public Property LpnType As String
        <XmlElement(IsNullable:=True)> _
        Public Property LptDescription As String
        <XmlElement(IsNullable:=True)> _
        Public Property LpnOwnerId As Nullable(Of Long)
        <XmlIgnore()> _
        Public Property LpnOwnerIdSpecified As Boolean
        <XmlElement(IsNullable:=True)> _
        Public Property LpnDepotId As Nullable(Of Long)
        <XmlIgnore()> _
        Public Property LpnDepotIdSpecified As Boolean
        <XmlElement(IsNullable:=True)> _
        Public Property LpnState As String
        <XmlElement(IsNullable:=True)> _
        Public Property LpsDescription As String
        <XmlElement(IsNullable:=True)> _
        Public Property LpnLocationType As String
        <XmlElement(IsNullable:=True)> _
        Public Property LpnLocationId As Nullable(Of Long)
        <XmlIgnore()> _
        Public Property LpnLocationIdSpecified As Boolean
        ''' <summary>
        ''' Location has no flag. When it is Nothing it is still written, as a nil element.
        ''' </summary>
        <XmlElement(IsNullable:=True)> _
        Public Property Location As String

    End Class

    ''' <summary>
    ''' This read-namespace class follows the same pattern as VinLpnsVo3SDO. The Long, Decimal and
    ''' DateTime properties are nullable and each has a Specified flag, while the strings rely on
    ''' nil alone.
    ''' </summary>
    <DebuggerStepThrough()> _
    <XmlType(Namespace:="/com/sw/view/read/common/")> _
    <DesignerCategory("code")> _
    Public Class VmtItemsVo1SDO

        Public Sub New()
        End Sub

        <XmlElement(IsNullable:=True)> _
        Public Property MaiId As Nullable(Of Long)
        <XmlIgnore()> _
        Public Property MaiIdSpecified As Boolean
        <XmlElement(IsNullable:=True)> _
        Public Property MaiSku As String
        <XmlElement(IsNullable:=True)> _
        Public Property MaiOwnerId As Nullable(Of Long)
        <XmlIgnore()> _
        Public Property MaiOwnerIdSpecified As Boolean
        <XmlElement(IsNullable:=True)> _
        Public Property MaiItemtypeId As Nullable(Of Long)
        <XmlIgnore()> _
        Public Property MaiItemtypeIdSpecified As Boolean
        <XmlElement(IsNullable:=True)> _
        Public Property IttDescription As String
        <XmlElement(IsNullable:=True)> _
        Public Property MaiUomPrId As Nullable(Of Long)
        <XmlIgnore()> _
        Public Property MaiUomPrIdSpecified As Boolean
        <XmlElement(IsNullable:=True)> _
        Public Property UomPrDescription As String
        <XmlElement(IsNullable:=True)> _
        Public Property MaiUomScId As Nullable(Of Long)
        <XmlIgnore()> _
        Public Property MaiUomScIdSpecified As Boolean
        <XmlElement(IsNullable:=True)> _
        Public Property UomScDescription As String
        <XmlElement(IsNullable:=True)> _
        Public Property MaiUomTracking As String
        <XmlElement(IsNullable:=True)> _
        Public Property MaiUomInputs As String
        <XmlElement(IsNullable:=True)> _
        Public Property MaiUomOutputs As String
        ''' <summary>
        ''' Decimal values are written in invariant XML number form, so a factor of 12.5 appears as
        ''' 12.5 regardless of the machine's culture.
        ''' </summary>
        <XmlElement(IsNullable:=True)> _
        Public Property MaiUomFactor As Nullable(Of Decimal)
        <XmlIgnore()> _
        Public Property MaiUomFactorSpecified As Boolean
        <XmlElement(IsNullable:=True)> _
        Public Property MaiPrice As Nullable(Of Decimal)
        <XmlIgnore()> _
        Public Property MaiPriceSpecified As Boolean
        <XmlElement(IsNullable:=True)> _
        Public Property MaiEan13 As String
        <XmlElement(IsNullable:=True)> _
        Public Property MaiEan14 As String
        <XmlElement(IsNullable:=True)> _
        Public Property MaiPackaging As Nullable(Of Decimal)
        <XmlIgnore()> _
        Public Property MaiPackagingSpecified As Boolean
        <XmlElement(IsNullable:=True)> _
        Public Property MaiState As String
        <XmlElement(IsNullable:=True)> _
        Public Property MaiDescription As String
        <XmlElement(IsNullable:=True)> _
        Public Property MaiWeighing As String
        <XmlElement(IsNullable:=True)> _
        Public Property MaiSerialNumber As String
        <XmlElement(IsNullable:=True)> _
        Public Property MaiLot As String
        ''' <summary>
        ''' MaiExpiryDate is a String, not a date type, so the serializer passes its text through
        ''' unparsed. Any date format checking is left to whoever reads or sets it.
        ''' </summary>
        <XmlElement(IsNullable:=True)> _
        Public Property MaiExpiryDate As String
        <XmlElement(IsNullable:=True)> _
        Public Property MaiStockMin As Nullable(Of Long)
        <XmlIgnore()> _
        Public Property MaiStockMinSpecified As Boolean
        <XmlElement(IsNullable:=True)> _
        Public Property MaiStockMax As Nullable(Of Long)
        <XmlIgnore()> _
        Public Property MaiStockMaxSpecified As Boolean
        <XmlElement(IsNullable:=True)> _
        Public Property MaiPickingMin As Nullable(Of Long)
        <XmlIgnore()> _
        Public Property MaiPickingMinSpecified As Boolean
        <XmlElement(IsNullable:=True)> _
        Public Property MaiPickingMax As Nullable(Of Long)
        <XmlIgnore()> _
        Public Property MaiPickingMaxSpecified As Boolean
        <XmlElement(IsNullable:=True)> _
        Public Property MaiCreatedBy As String
        ''' <summary>
        ''' Unlike RcpCreatedOn, this is Nullable(Of DateTime). A present-but-empty date can
        ''' therefore be represented as Nothing with the flag True, which serializes as nil rather
        ''' than DateTime.MinValue.
        ''' </summary>
        <XmlElement(IsNullable:=True)> _
        Public Property MaiCreatedOn As Nullable(Of DateTime)
        <XmlIgnore()> _
        Public Property MaiCreatedOnSpecified As Boolean
        <XmlElement(IsNullable:=True)> _
        Public Property MaiModifiedBy As String
        <XmlElement(IsNullable:=True)> _
        Public Property MaiModifiedOn As Nullable(Of DateTime)
        <XmlIgnore()> _
        Public Property MaiModifiedOnSpecified As Boolean
        ''' <summary>
        ''' The version is read like the other nullable fields. A False flag after deserialization
        ''' means no version element was sent, and a True flag with Nothing means a nil element was
        ''' sent.
        ''' </summary>
        <XmlElement(IsNullable:=True)> _
        Public Property MaiVersion As Nullable(Of Long)
        <XmlIgnore()> _
        Public Property MaiVersionSpecified As Boolean

    End Class

End Namespace
