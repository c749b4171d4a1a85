#Region "Imports"
Imports DalvoDex.BrireRa
#End Region

Partial Public Class PickingOrderLineWcFrm3
    Inherits System.Windows.Forms.Form

#Region "Constructor"
    Public Sub New()

        ' Llamada necesaria para el Diseñador Windows Forms.
        InitializeComponent()

        'Agregue cualquier inicialización después de la llamada a InitializeComponent().
        SetResources()
        InitBW()
    End Sub
#End Region

#Region "Methods"

    Private Sub SetResources()
        Me.Text = My.Resources.MobileLang.AppName
        LblTitle.Text = My.Resources.MobileLang.InboundOrderLineFrmTitleLbl
        LblLpn.Text = My.Resources.MobileLang.TinLpnsCodeLbl
        LblLocation.Text = My.Resources.MobileLang.TinLpnsLocationLbl
        LblSku.Text = My.Resources.MobileLang.TmtItemsSkuLbl
        LblDescription.Text = My.Resources.MobileLang.TmtItemsDescriptionLbl
        LblQtyOrder.Text = My.Resources.MobileLang.PickingOrderLineFrmQtyOrderLbl
        LblQtyPicked.Text = My.Resources.MobileLang.PickingOrderLineFrmQtyPickedLbl
        LblQtyPicking.Text = My.Resources.MobileLang.PickingOrderLineFrmQtyPickingLbl
        LblQtyPending.Text = My.Resources.MobileLang.PickingOrderLineFrmQtyPendingLbl
        LblQtyRemaining.Text = My.Resources.MobileLang.PickingOrderLineFrmQtyRemainingLbl
        Lbllot.Text = My.Resources.MobileLang.TmtItemsLotLbl
        LblSerial.Text = My.Resources.MobileLang.TmtItemsSerialLbl
        LblExpiryDate.Text = My.Resources.MobileLang.TmtItemsExpiryDateLbl
        LblCreatedDate.Text = My.Resources.MobileLang.TmtItemsCreatedDateLbl
        LblWeight.Text = My.Resources.MobileLang.TmtItemsWeightLbl
    End Sub


    Private HPanels As New Hashtable
    Private CountPanel As Integer = 0
    Private Counter As Integer = 0

    ''' <summary>
    ''' Obtenemos un formato standard para la cantidad
    ''' </summary>
    ''' <param name="Qty">Cantidad para obtener un formato, ejemplo: 48 PR</param>
    ''' <param name="Packaging">Cantidad en pradetermiando de la SC en la PR</param>
    ''' <param name="PrUom">Unidad de medida por defecto(Primera)</param>
    ''' <param name="ScUom">Unidad de medida de la SC</param>
    ''' <param name="DefaultDescriptionUom">Unidad de medida por defecto</param>
    ''' <returns>Cadena de formato</returns>
    Private Function GetFormatQty(ByVal Qty As Decimal, ByVal Packaging As Decimal, ByVal PrUom As String, ByVal ScUom As String, Optional ByRef DefaultDescriptionUom As String = "") As String
        ' Packaging must not be zero, because the Decimal division throws. For Qty 27 and
        ' Packaging 12, CountPack is 2 and CountEach is 3.
        Dim CountPack As Integer = Math.Floor(Convert.ToDouble(Qty / Packaging))
        ' Any fraction in the remainder is dropped. For 27.5 with Packaging 12, CountEach is 3, so
        ' the split text can show less than Qty.
        Dim CountEach As Integer = Math.Floor(Convert.ToDouble(Qty Mod Packaging))
        ' The quantity is split only when Packaging is above one and a secondary unit is named.
        ' Otherwise Qty is printed whole, decimals included, in the primary unit.
        If ((Packaging > 1) And Not String.IsNullOrEmpty(ScUom)) Then
            ' The default unit follows the first non-zero part, packs before units. When both
            ' parts are zero, the caller's value is kept.
            If (CountPack > 0) Then
                DefaultDescriptionUom = ScUom
            Else
                If (CountEach > 0) Then
                    DefaultDescriptionUom = PrUom
                End If
            End If
            ' Both parts are always written, even when one is zero, for example "0 ScUom y 3
            ' PrUom".
            Return String.Format("{0} {1} y {2} {3}", CountPack, ScUom, CountEach, PrUom)
        Else
            DefaultDescriptionUom = PrUom
            Return String.Format("{0} {1}", Qty, PrUom)
        End If
    End Function

    ''' <summary>
    ''' Obtenemos un formato standard para la cantidad
    ''' </summary>
    ''' <param name="Qty">Cantidad para obtener un formato, ejemplo: 48 PR</param>
    ''' <param name="TypePackages">Array con los tipos de paquetes</param>
    ''' <param name="DefaultDescriptionUom">Unidad de medida por defecto</param>
    ''' <returns>Cadena de formato</returns>
    Private Function GetComplexFormatQty(ByVal Qty As Decimal, ByVal TypePackages As List(Of TmtItemUomsSDO), Optional ByRef DefaultDescriptionUom As String = "") As String

        Dim Count As Integer = 0
        Dim UoMResult As String
        Dim UomCant As Integer
        Dim UomPR As String
        ' Convert.ToInt32 rounds to the nearest integer, with halves going to even, so 2.5 becomes
        ' 2 and 0.4 becomes 0. A result of zero or less skips the loop, returns an empty string
        ' and leaves DefaultDescriptionUom unchanged.
        Dim RemainingQuantity As Integer = Convert.ToInt32(Qty)
        Dim Text As String = ""
        Dim CollectionPackages As New List(Of String)
        ' The loop ends only once the call brings RemainingQuantity to zero or below. The variable
        ' is passed both as the quantity and as the third argument.
        While RemainingQuantity > 0
            UoMResult = GetTheBestSugestUom(RemainingQuantity, TypePackages, RemainingQuantity, UomCant, UomPR)
            CollectionPackages.Add(UoMResult)
            ' Only the first suggested line sets the default unit.
            If Count = 0 Then DefaultDescriptionUom = UomPR
            Count += 1
        End While
        For Each Element As String In CollectionPackages
            ' Every line, the last one included, ends with CrLf.
            Text = String.Concat(Text, Element.ToString, ControlChars.CrLf)
        Next
        Return String.Format("{0}", Text)
    End Function


#Region "Variables Temporales"
    ''' <summary>
    ''' Unidad de medida de manipuleo
    ''' </summary>
    Private UomHandlingId As String = String.Empty
    Private UomHandlingDescription As String = String.Empty

    ''' <summary>
    ''' Unidad de medida de salida
    ''' </summary>
    Private UomOutboundId As String = String.Empty
    Private UomOutboundDescription As String = String.Empty
    Private UomOutboundEachValue As Decimal = 0

    ''' <summary>
    ''' Unidad de medida de empaque
    ''' </summary>
    Private UomPackingId As String = String.Empty
    Private UomPackingDescription As String = String.Empty
    Private UomPackingEachValue As Decimal = 0
#End Region

#End Region

#Region "UserControls methods"
    Private boolConfirmLpn As Boolean = False
    Private boolConfirmSku As Boolean = False
    Private boolConfirmLocation As Boolean = False
    Private boolConfirmLpnValidated As Boolean = False
    Private boolConfirmSkuValidated As Boolean = False
    Private boolConfirmLocationValidated As Boolean = False

    Private boolSkuValidating As Boolean = False
    Private boolLpnValidating As Boolean = False
#End Region

End Class
