' Loads one picking task line into this handheld form and formats its quantities. Initialize asks
' the mobile service for the task's current line and writes its location, LPN, SKU, quantity, lot
' and extra-field values into labels. Quantities appear in the primary unit and, through
' GetFormatQty, as whole packages plus leftover units. The task's "Y" flags decide which LPN, SKU
' and location confirmation panels appear, and focus goes to the first one shown. Form-level
' fields keep the line's unit ids, descriptions and packaging size, plus the confirmation flags.
Imports DalvoDex.BrireRa

Partial Public Class PalletOrderLineWcFrm
    Inherits System.Windows.Forms.Form

    Dim HPanels As New Hashtable
    Dim CountPanel As Int32 = 0
    Dim Counter As Integer = 0
    Dim UomHandlingId As String = String.Empty
    Dim UomHandlingDescription As String = String.Empty
    Dim UomOutboundId As String = String.Empty
    Dim UomOutboundDescription As String = String.Empty
    Dim UomOutboundEachValue As Decimal = 0.0
    Dim UomPackingId As String = String.Empty
    Dim UomPackingDescription As String = String.Empty
    Dim UomPackingEachValue As Decimal = 0.0

    ''' <summary>
    ''' Initialize sets these three flags from the picking task; the Validated and Validating flags
    ''' below are left untouched by it.
    ''' </summary>
    Dim boolConfirmLpn As Boolean = False
    Dim boolConfirmSku As Boolean = False
    Dim boolConfirmLocation As Boolean = False
    Dim boolConfirmLpnValidated As Boolean = False
    Dim boolConfirmSkuValidated As Boolean = False
    Dim boolConfirmLocationValidated As Boolean = False
    Dim boolSkuValidating As Boolean = False
    Dim boolLpnValidating As Boolean = False

#Region "Methods"

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        SetResources()
        ' Labels get their localized text before any task data is loaded, so Initialize can
        ' overwrite the title with the task id afterwards.
        InitBW()

    End Sub

    ''' <summary>
    ''' Set language for all controls
    ''' </summary>
    Private Sub SetResources()
        Me.Text = My.Resources.MobileLang.AppName
        LblTitle.Text = My.Resources.MobileLang.InboundOrderLineFrmTitleLbl
        LblLpn.Text = My.Resources.MobileLang.TinLpnsCodeLbl
        LblLocation.Text = My.Resources.MobileLang.TinLpnsLocationLbl
        LblSku.Text = My.Resources.MobileLang.TmtItemsSkuLbl
        LblDescription.Text = My.Resources.MobileLang.TmtItemsDescriptionLbl
        LblQtyOrder.Text = My.Resources.MobileLang.PickingOrderLineFrmQtyOrderLbl
        LblQtyPicked.Text = My.Resources.MobileLang.PickingOrderLineFrmQtyPickedLbl
        LblQtyPending.Text = My.Resources.MobileLang.PickingOrderLineFrmQtyPendingLbl
        LblQtyRemaining.Text = My.Resources.MobileLang.PickingOrderLineFrmQtyRemainingLbl
        Lbllot.Text = My.Resources.MobileLang.TmtItemsLotLbl
        LblSerial.Text = My.Resources.MobileLang.TmtItemsSerialLbl
        LblExpiryDate.Text = My.Resources.MobileLang.TmtItemsExpiryDateLbl
        LblCreatedDate.Text = My.Resources.MobileLang.TmtItemsCreatedDateLbl
        LblWeight.Text = My.Resources.MobileLang.TmtItemsWeightLbl
    End Sub

    ''' <summary>
    ''' Splits a quantity into whole packages and leftover units, written as "packages:units", with
    ''' ":units" left off when there is no leftover. For example, 25 with packaging 12 gives "2:1",
    ''' and 24 gives "2". A fractional leftover is floored, so 25.5 also gives "2:1". A packaging of
    ''' zero makes the Decimal division throw.
    ''' </summary>
    Private Function GetFormatQty(ByVal Qty As Decimal, ByVal Packaging As Decimal) As String
        Dim Pallet As Integer = Math.Floor(Qty / Packaging)
        Dim Unit As Integer = Math.Floor(Qty Mod Packaging)

        Return Pallet & IIf(Unit > 0, ":" & Unit, String.Empty)
    End Function

    Public Sub Initialize(ByVal Task As VmtTasksVo1SDO, ByVal PickingTask As VobPickingTaskVo3SDO)
        Try
            ' When the service returns no current line, the method exits and leaves the form
            ' exactly as it was.
            Dim PickingLine As VobPickingTasklinesVo2SDO = _Definitions.ServiceMobile.VobPickingTasklinesVo2CurrentLine(PickingTask.TpkId)
            If PickingLine Is Nothing Then Exit Sub 'No existe mas lineas que surtir

            ' Without a current line id, the service is asked to advance the task. The line
            ' displayed below is still the one fetched above.
            If PickingLine.TpkCurrentlineId Is Nothing Then
                _Definitions.ServiceMobile.nextPickingOrderLine(PickingTask.TpkId, _Definitions.ctx.TscUser.UsrName)
            End If

            'Clean fields
            txtLocationConfirm.Initialize()
            txtLpnConfirm.Text = ""
            txtSkuConfirm.Text = ""
            txtLocationConfirm.Text = ""
            LblCurrentUser.Text = _Definitions.ctx.TscUser.UsrName

            'Validations flags
            Me.Task = Task
            Me.PickingTask = PickingTask
            Me.PickingLine = PickingLine
            ' Only the exact string "Y" turns a confirmation on; any other value, including
            ' Nothing, turns it off.
            boolConfirmLpn = IIf(PickingTask.TpkValidateLpn = "Y", True, False)
            boolConfirmSku = IIf(PickingTask.TpkValidateSku = "Y", True, False)
            boolConfirmLocation = IIf(PickingTask.TpkValidateLocation = "Y", True, False)
            LpnId = LpnId

            LblTitle.Text = My.Resources.MobileLang.InboundOrderLineFrmTitleLbl & " [" & Task.TskId & "]"
            LblLpnValue.Text = PickingLine.LpnCode
            LblLocationValue.Text = PickingLine.LpnLocation
            LblSkuValue.Text = PickingLine.MaiSku
            LblDescriptionValue.Text = PickingLine.MaiDescription

            ' A line with nothing selected yet counts as 0 selected, so the pending and remaining
            ' sums below still work.
            Dim QtySelected As Decimal = 0
            If Not PickingLine.TplQtySelected Is Nothing Then
                QtySelected = PickingLine.TplQtySelected
            End If


            ' Cleared first so the picked label stays empty when nothing has been selected.
            LblQtyPickedValue.Text = String.Empty

            ' Pallet format of the ordered quantity; the pending text uses it only while nothing is
            ' selected (pending = ordered).
            Dim QtyOrderFormat As String = GetFormatQty(PickingLine.TplQty, PickingLine.MaiPackaging)
            ' Without a secondary unit code, the ordered, picked and remaining quantities show in
            ' the primary unit only, but the pending text still appends its pallet format with the
            ' secondary description.
            If PickingLine.UomScCode = Nothing Then
                LblQtyOrderValue.Text = PickingLine.TplQty.Value & " " & PickingLine.UomPrDescription
                If Not PickingLine.TplQtySelected Is Nothing Then
                    LblQtyPickedValue.Text = QtySelected & " " & PickingLine.UomPrDescription
                    ' Pending is ordered minus selected, e.g. ordered 30 and selected 6 with
                    ' packaging 12 gives "24 … / 2 …".
                    Dim DecQtyPending As Decimal = Decimal.Subtract(Decimal.Parse(PickingLine.TplQty), Decimal.Parse(PickingLine.TplQtySelected))
                    LblQtyPendigValue.Text = DecQtyPending & " " & PickingLine.UomPrDescription & " / " & GetFormatQty(DecQtyPending, PickingLine.MaiPackaging) & " " & PickingLine.UomScDescription
                Else
                    LblQtyPendigValue.Text = PickingLine.TplQty.Value & " " & PickingLine.UomPrDescription & " / " & QtyOrderFormat & " " & PickingLine.UomScDescription
                End If
                ' The selected amount is added back to the service's remaining figure, e.g.
                ' remaining 10 and selected 6 shows 16.
                LblQtyRemainingValue.Text = (PickingLine.QtyRemaining.Value + QtySelected) & " " & PickingLine.UomPrDescription
            Else
                ' With a secondary unit, the ordered, picked and remaining labels use unit codes,
                ' e.g. 30 with packaging 12 shows "30 <code> / 2:6 <code>". The pending label
                ' keeps using unit descriptions.
                LblQtyOrderValue.Text = PickingLine.TplQty.Value & " " & PickingLine.UomPrCode & " / " & QtyOrderFormat & " " & PickingLine.UomScCode
                If Not PickingLine.TplQtySelected Is Nothing Then
                    Dim QtyPickedFormat As String = GetFormatQty(QtySelected, PickingLine.MaiPackaging)
                    LblQtyPickedValue.Text = QtySelected & " " & PickingLine.UomPrCode & " / " & QtyPickedFormat & " " & PickingLine.UomScCode
                    Dim DecQtyPending As Decimal = Decimal.Subtract(Decimal.Parse(PickingLine.TplQty), Decimal.Parse(PickingLine.TplQtySelected))
                    LblQtyPendigValue.Text = DecQtyPending & " " & PickingLine.UomPrDescription & " / " & GetFormatQty(DecQtyPending, PickingLine.MaiPackaging) & " " & PickingLine.UomScDescription
                Else
                    LblQtyPendigValue.Text = PickingLine.TplQty.Value & " " & PickingLine.UomPrDescription & " / " & QtyOrderFormat & " " & PickingLine.UomScDescription
                End If
                Dim QtyRemainingFormat As String = GetFormatQty(PickingLine.QtyRemaining.Value + QtySelected, PickingLine.MaiPackaging)
                LblQtyRemainingValue.Text = (PickingLine.QtyRemaining.Value + QtySelected) & " " & PickingLine.UomPrCode & " / " & QtyRemainingFormat & " " & PickingLine.UomScCode
            End If

            ' The pending panel shows only while the ordered quantity is larger than the selected
            ' one; it hides when the line is fully or over-selected.
            PnlQtyPending.Visible = PickingLine.TplQty > QtySelected

            ' Records the line's primary and secondary unit ids and descriptions, plus the
            ' packaging size, for later use by the form.
            UomHandlingId = PickingLine.MaiUomPrId
            UomHandlingDescription = PickingLine.UomPrDescription
            UomPackingId = PickingLine.MaiUomScId
            UomPackingDescription = PickingLine.UomScDescription
            UomPackingEachValue = PickingLine.MaiPackaging

            'lot
            If PickingLine.LpiLot <> Nothing Then
                LblLotValue.Text = PickingLine.LpiLot
            End If
            PnlLot.Visible = If(PickingLine.LpiLot = Nothing, False, True)
            'Serial
            If PickingLine.LpiSerial <> Nothing Then
                LblSerialValue.Text = PickingLine.LpiSerial
            End If
            PnlSerial.Visible = If(PickingLine.LpiSerial = Nothing, False, True)
            'ExpiryDate
            If PickingLine.LpiExpiryDate IsNot Nothing Then
                LblExpiryDateValue.Text = PickingLine.LpiExpiryDate
            End If
            PnlExpiryDate.Visible = If(PickingLine.LpiExpiryDate IsNot Nothing, True, False)
            'CreateDate
            If PickingLine.LpiCreatedDate IsNot Nothing Then
                LblCreatedDateValue.Text = PickingLine.LpiCreatedDate
            End If
            PnlCreatedDate.Visible = If(PickingLine.LpiCreatedDate IsNot Nothing, True, False)
            'Weight
            If PickingLine.LpiWeight IsNot Nothing Then
                LblWeightValue.Text = PickingLine.LpiWeight
            End If
            PnlWieght.Visible = If(PickingLine.LpiWeight IsNot Nothing, True, False)

            'aqui inicializa los datos de la confirmacion para Field
            'Field1
            If PickingLine.LpiField1 <> Nothing Then
                LblField1.Text = PickingLine.MaiField1Label
                LblField1Value.Text = PickingLine.LpiField1
            End If
            PnlField1.Visible = If(PickingLine.LpiField1 = Nothing, False, True)
            'Field2
            If PickingLine.LpiField2 <> Nothing Then
                LblField2.Text = PickingLine.MaiField2Label
                LblField2Value.Text = PickingLine.LpiField2
            End If
            PnlField2.Visible = If(PickingLine.LpiField2 = Nothing, False, True)
            'Field3
            If PickingLine.LpiField3 <> Nothing Then
                LblField3.Text = PickingLine.MaiField3Label
                LblField3Value.Text = PickingLine.LpiField3
            End If
            PnlField3.Visible = If(PickingLine.LpiField3 = Nothing, False, True)
            'Field4
            If PickingLine.LpiField4 <> Nothing Then
                LblField4.Text = PickingLine.MaiField4Label
                LblField4Value.Text = PickingLine.LpiField4
            End If
            PnlField4.Visible = If(PickingLine.LpiField4 = Nothing, False, True)
            'Field5
            If PickingLine.LpiField5 <> Nothing Then
                LblField5.Text = PickingLine.MaiField5Label
                LblField5Value.Text = PickingLine.LpiField5
            End If
            PnlField5.Visible = If(PickingLine.LpiField5 = Nothing, False, True)

            ' Shows "row of count". With row 1 of 3, Previous is disabled and Next is enabled; on
            ' the last row, Next is disabled.
            LblCurrentLineNav.Text = PickingLine.RowNum & " " & My.Resources.MobileLang.TobPickingOfLbl & " " & PickingLine.RowCount
            BtnPrevious.Enabled = (PickingLine.RowNum > 1)
            BtnNext.Enabled = (PickingLine.RowNum < PickingLine.RowCount)

            LblTaskQtyEa.Text = PickingLine.CurrentTaskQtyea & " / " & PickingLine.TaskQtyea
            ' TaskComplete is treated as a fraction, e.g. 0.4567 shows "45.67 %".
            LblTaskPercent.Text = Math.Round(PickingLine.TaskComplete.Value * 100, 2) & " %"

            'Validations for manipuate UI
            PnlLpnConfirm.Visible = boolConfirmLpn
            ' Each confirmation panel appears only when its task flag is on.
            PnlSkuConfirm.Visible = boolConfirmSku
            PnlLocationConfirm.Visible = boolConfirmLocation

            'Focus according to operation's flow
            If boolConfirmLpn Then
                ' Focus goes to the first enabled confirmation in the order LPN, SKU, location.
                ' When none is enabled, focus is left where it was.
                txtLpnConfirm.Focus()
            Else
                If boolConfirmSku Then
                    txtSkuConfirm.Focus()
                Else
                    If boolConfirmLocation Then
                        txtLocationConfirm.Focus()
                    End If
                End If
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#End Region

End Class
