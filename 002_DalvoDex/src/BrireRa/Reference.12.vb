Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace BrireRa

    ''' <summary>
    ''' One picking line with its LPN, item, units of measure, lot attributes and task progress, as returned by findVobPickingTasklinesVo2CriteriaByLine and findVobPickingTasklinesVo2CurrentLineCriteria.
    ''' </summary>
    <DebuggerStepThrough()> _
    <DesignerCategory("code")> _
    <XmlType(Namespace:="/com/sw/view/read/common/")> _
    Public Class VobPickingTasklinesVo2SDO

        ''' <summary>
        ''' XmlSerializer needs this public parameterless constructor to build the object when
        ''' reading a response. It sets nothing, so every Nullable starts as Nothing and every
        ''' Specified flag starts as False.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' IsNullable:=True makes a Nothing value serialize as an empty element marked xsi:nil
        ''' instead of being left out. The paired Specified flag decides whether the element is
        ''' written at all.
        ''' </summary>
        <XmlElement(IsNullable:=True)> _
        Public Property TplId As Nullable(Of Long)
        ''' <summary>
        ''' XmlSerializer reads a public Boolean named after the member plus Specified. When
        ''' serializing, TplId is written only if this flag is True. When deserializing, the flag is
        ''' set True if the element was present. Setting TplId alone leaves the flag False, so the
        ''' value is not sent.
        ''' </summary>
        <XmlIgnore()> _
        Public Property TplIdSpecified As Boolean
        <XmlElement(IsNullable:=True)> _
        Public Property TplPickingtaskId As Nullable(Of Long)
        <XmlIgnore()> _
        Public Property TplPickingtaskIdSpecified As Boolean
        <XmlElement(IsNullable:=True)> _
        Public Property TplLpnitemId As Nullable(Of Long)
        <XmlIgnore()> _
        Public Property TplLpnitemIdSpecified As Boolean
        <XmlElement(IsNullable:=True)> _
        Public Property TpkCurrentlineId As Nullable(Of Long)
        <XmlIgnore()> _
        Public Property TpkCurrentlineIdSpecified As Boolean
        <XmlElement(IsNullable:=True)> _
        Public Property TplQty As Nullable(Of Decimal)
        <XmlIgnore()> _
        Public Property TplQtySpecified As Boolean
        <XmlElement(IsNullable:=True)> _
        Public Property TplQtySelected As Nullable(Of Decimal)
        <XmlIgnore()> _
        Public Property TplQtySelectedSpecified As Boolean
        ''' <summary>
        ''' QtyRemaining is its own element. Nothing here enforces any relation to TplQty or
        ''' TplQtySelected, so each value arrives exactly as the server sent it.
        ''' </summary>
        <XmlElement(IsNullable:=True)> _
        Public Property QtyRemaining As Nullable(Of Decimal)
        <XmlIgnore()> _
        Public Property QtyRemainingSpecified As Boolean
        <XmlElement(IsNullable:=True)> _
        Public Property LpiId As Nullable(Of Long)
        <XmlIgnore()> _
        Public Property LpiIdSpecified As Boolean
        ''' <summary>
        ''' String members have no Specified companion, so they are always written, as nil when they
        ''' are Nothing.
        ''' </summary>
        <XmlElement(IsNullable:=True)> _
        Public Property LpnCode As String
        <XmlElement(IsNullable:=True)> _
        Public Property LpnLocation As String
        <XmlElement(IsNullable:=True)> _
        Public Property MaiId As Nullable(Of Long)
        <XmlIgnore()> _
        Public Property MaiIdSpecified As Boolean
        <XmlElement(IsNullable:=True)> _
        Public Property MaiSku As String
        <XmlElement(IsNullable:=True)> _
        Public Property MaiDescription As String
        <XmlElement(IsNullable:=True)> _
        Public Property MaiPackaging As Nullable(Of Decimal)
        <XmlIgnore()> _
        Public Property MaiPackagingSpecified As Boolean
        ''' <summary>
        ''' MaiUomPrId and MaiUomScId each have their own Specified flag. Their code and description
        ''' text arrives in separate string elements, and nothing here links the two.
        ''' </summary>
        <XmlElement(IsNullable:=True)> _
        Public Property MaiUomPrId As Nullable(Of Long)
        <XmlIgnore()> _
        Public Property MaiUomPrIdSpecified As Boolean
        <XmlElement(IsNullable:=True)> _
        Public Property MaiUomScId As Nullable(Of Long)
        <XmlIgnore()> _
        Public Property MaiUomScIdSpecified As Boolean
        <XmlElement(IsNullable:=True)> _
        Public Property UomPrCode As String
        <XmlElement(IsNullable:=True)> _
        Public Property UomPrDescription As String
        <XmlElement(IsNullable:=True)> _
        Public Property UomScCode As String
        <XmlElement(IsNullable:=True)> _
        Public Property UomScDescription As String
        <XmlElement(IsNullable:=True)> _
        Public Property LpiLot As String
        <XmlElement(IsNullable:=True)> _
        Public Property LpiSerial As String
        ''' <summary>
        ''' By default XmlSerializer maps dates to xsd:dateTime. A nil element deserializes to
        ''' Nothing.
        ''' </summary>
        <XmlElement(IsNullable:=True)> _
        Public Property LpiExpiryDate As Nullable(Of Date)
        <XmlIgnore()> _
        Public Property LpiExpiryDateSpecified As Boolean
        <XmlElement(IsNullable:=True)> _
        Public Property LpiCreatedDate As Nullable(Of Date)
        <XmlIgnore()> _
        Public Property LpiCreatedDateSpecified As Boolean
        <XmlElement(IsNullable:=True)> _
        Public Property LpiWeight As Nullable(Of Decimal)
        <XmlIgnore()> _
        Public Property LpiWeightSpecified As Boolean
        <XmlElement(IsNullable:=True)> _
        Public Property LpiField1 As String
        <XmlElement(IsNullable:=True)> _
        Public Property LpiField2 As String
        <XmlElement(IsNullable:=True)> _
        Public Property LpiField3 As String
        <XmlElement(IsNullable:=True)> _
        Public Property LpiField4 As String
        <XmlElement(IsNullable:=True)> _
        Public Property LpiField5 As String
        <XmlElement(IsNullable:=True)> _
        Public Property MaiField1Label As String
        <XmlElement(IsNullable:=True)> _
        Public Property MaiField2Label As String
        <XmlElement(IsNullable:=True)> _
        Public Property MaiField3Label As String
        <XmlElement(IsNullable:=True)> _
        Public Property MaiField4Label As String
        <XmlElement(IsNullable:=True)> _
        Public Property MaiField5Label As String
        ''' <summary>
        ''' Like every other Nullable member, RowNum and RowCount are omitted from serialization
        ''' unless their Specified flag is True.
        ''' </summary>
        <XmlElement(IsNullable:=True)> _
        Public Property RowNum As Nullable(Of Long)
        <XmlIgnore()> _
        Public Property RowNumSpecified As Boolean
        <XmlElement(IsNullable:=True)> _
        Public Property RowCount As Nullable(Of Long)
        <XmlIgnore()> _
        Public Property RowCountSpecified As Boolean
        <XmlElement(IsNullable:=True)> _
        Public Property CurrentTaskQtyea As Nullable(Of Decimal)
        <XmlIgnore()> _
        Public Property CurrentTaskQtyeaSpecified As Boolean
        <XmlElement(IsNullable:=True)> _
        Public Property TaskQtyea As Nullable(Of Decimal)
        <XmlIgnore()> _
        Public Property TaskQtyeaSpecified As Boolean
        <XmlElement(IsNullable:=True)> _
        Public Property TaskComplete As Nullable(Of Decimal)
        <XmlIgnore()> _
        Public Property TaskCompleteSpecified As Boolean

    End Class

    ''' <summary>
    ''' An LPN code and description with its number of child LPNs, as returned by findVinLpnsVo2Criteria.
    ''' </summary>
    <DebuggerStepThrough()> _
    <DesignerCategory("code")> _
    <XmlType(Namespace:="/com/sw/view/read/common/")> _
    Public Class VinLpnsVo2SDO

        ''' <summary>
        ''' Same serializer contract as the class above: no parameters, and all values start empty.
        ''' </summary>
        Public Sub New()
        End Sub

        <XmlElement(IsNullable:=True)> _
        Public Property Code As String
        <XmlElement(IsNullable:=True)> _
        Public Property Description As String
        ''' <summary>
        ''' LpnChilds is Decimal rather than an integer type, so a count such as 3 arrives as a
        ''' Decimal and must be converted before integer use.
        ''' </summary>
        <XmlElement(IsNullable:=True)> _
        Public Property LpnChilds As Nullable(Of Decimal)
        ''' <summary>
        ''' While this stays False, LpnChilds is not written during serialization even when it holds
        ''' a value.
        ''' </summary>
        <XmlIgnore()> _
        Public Property LpnChildsSpecified As Boolean

    End Class

End Namespace
