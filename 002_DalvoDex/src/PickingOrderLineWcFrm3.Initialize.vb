Imports DalvoDex.BrireRa

Partial Public Class PickingOrderLineWcFrm3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the task from the task list on its current line. Before the first move the service
    ''' has no current line, so it is asked to advance to the first one. No line leaves the
    ''' screen as it was.
    ''' </summary>
    Public Sub Initialize(ByVal Task As BrireRa.VmtTasksVo1SDO, ByVal PickingTask As BrireRa.VobPickingTaskVo3SDO)
        Dim PickingLine As BrireRa.VobPickingTasklinesVo2SDO = ServiceMobile.VobPickingTasklinesVo2CurrentLine(PickingTask.TpkId)
        If PickingLine Is Nothing Then Exit Sub
        If PickingLine.TpkCurrentlineId Is Nothing Then
            ServiceMobile.nextPickingOrderLine(PickingTask.TpkId, ctx.TscUser.UsrName)
        End If
        Initialize(Task, PickingTask, "", PickingLine, True)
    End Sub

    Private Sub MIBackForm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MIBackForm.Click
        ' The default button is No, so an accidental Enter does not pause the task.
        If (MessageBox.Show(My.Resources.MobileLang.AppPauseTaskQuestionMessage, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes) Then
            BackForm_Action(True)
        End If
    End Sub

    ''' <summary>
    ''' Shows the task list again; IsPause pauses the task there.
    ''' </summary>
    Private Sub BackForm_Action(ByVal IsPause As Boolean)
        _TasksFrm.Enabled = False
        _TasksFrm.Show()
        _TasksFrm.Enabled = True
        If IsPause Then
            _TasksFrm.PauseTask(Me.Task)
        End If
        _TasksFrm.BringToFront()
    End Sub

    ''' <summary>
    ''' Fills the screen from one picking line. Called with ResetCounter True when the line list
    ''' must be reloaded, and after a save, Previous, Next or a line selection with False. An empty
    ''' LpnId becomes 0.
    ''' </summary>
    Public Sub Initialize(ByRef Task As BrireRa.VmtTasksVo1SDO, ByRef PickingTask As BrireRa.VobPickingTaskVo3SDO, ByVal LpnId As String, ByVal PickingLine As BrireRa.VobPickingTasklinesVo2SDO, ByVal ResetCounter As Boolean)
        Me.txtLocationConfirm.Initialize()
        Me.txtLpnConfirm.Text = ""
        Me.txtSkuConfirm.Text = ""
        Me.txtLocationConfirm.Text = ""
        Me.TxtQtyPack.Text = ""
        Me.SerialNumbers = New List(Of String)
        Me.LblCurrentUser.Text = ctx.TscUser.UsrName
        Me.Task = Task
        Me.PickingTask = PickingTask
        Me.PickingLine = PickingLine
        ' Only an exact "Y" turns a check on.
        Me.boolConfirmLpn = IIf(PickingTask.TpkValidateLpn = "Y", True, False)
        Me.boolConfirmSku = IIf(PickingTask.TpkValidateSku = "Y", True, False)
        Me.boolConfirmLocation = IIf(PickingTask.TpkValidateLocation = "Y", True, False)
        Me.LpnId = If(String.IsNullOrEmpty(LpnId), 0L, CLng(LpnId))
        Me.LblTitle.Text = My.Resources.MobileLang.InboundOrderLineFrmTitleLbl & " [" & Task.TskId & "]"
        If ResetCounter Then Me.Counter = 0

        Me.LblLpnValue.Text = PickingLine.LpnCode
        Me.LblLocationValue.Text = PickingLine.LpnLocation
        Me.LblSkuValue.Text = PickingLine.MaiSku
        Me.LblDescriptionValue.Text = PickingLine.MaiDescription

        ' A missing or non-positive packaging counts as 1, so GetFormatQty never divides by zero
        ' and shows the primary unit only.
        Dim Packaging As Decimal = PickingLine.MaiPackaging.GetValueOrDefault(1)
        If Packaging <= 0 Then Packaging = 1
        Dim QtyOrder As Decimal = PickingLine.TplQty.GetValueOrDefault()
        Dim QtyQ1 As Decimal = PickingLine.TplQtySelected.GetValueOrDefault()
        Dim QtyPending As Decimal = QtyOrder - QtyQ1

        ' Without a second unit code (UomScCode Nothing) GetFormatQty shows the primary unit only.
        Me.LblQtyOrderValue.Text = GetFormatQty(QtyOrder, Packaging, PickingLine.UomPrCode, PickingLine.UomScCode)
        Me.LblQtyPickedValue.Text = If(PickingLine.TplQtySelected Is Nothing, String.Empty, GetFormatQty(QtyQ1, Packaging, PickingLine.UomPrCode, PickingLine.UomScCode))
        ' Remaining adds back this line's selected quantity.
        Me.LblQtyRemainingValue.Text = GetFormatQty(PickingLine.QtyRemaining.GetValueOrDefault() + QtyQ1, Packaging, PickingLine.UomPrCode, PickingLine.UomScCode)

        ' The item's units of measure feed the pending breakdown and the unit combo, whose value
        ' (ItuEachValue) is the factor Save multiplies the typed quantity by. Without units from
        ' the service, the line's primary and secondary units are used.
        Dim Uoms As New List(Of TmtItemUomsSDO)
        If PickingLine.MaiId IsNot Nothing Then Uoms.AddRange(ServiceMobile.findTmtItemUomsCriteria2(ctx.TmtOwner.OwnId, PickingLine.MaiId.Value))
        If Uoms.Count = 0 Then
            Uoms.Add(New TmtItemUomsSDO With {.ItuEachValue = 1D, .UomCode = PickingLine.UomPrCode, .UomDescription = PickingLine.UomPrDescription})
            If PickingLine.UomScCode IsNot Nothing AndAlso Packaging > 1 Then
                Uoms.Add(New TmtItemUomsSDO With {.ItuEachValue = Packaging, .UomCode = PickingLine.UomScCode, .UomDescription = PickingLine.UomScDescription})
            End If
        End If

        ' The pending panel shows only while less than the ordered quantity is selected. Its
        ' first suggested unit is preselected in the combo.
        Dim DefaultUom As String = PickingLine.UomPrCode
        Me.LblQtyPendigValue.Text = GetComplexFormatQty(QtyPending, Uoms, DefaultUom)
        Me.PnlQtyPending.Visible = QtyQ1 < QtyOrder
        Me.CmbUoms.DisplayMember = "UomDescription"
        Me.CmbUoms.ValueMember = "ItuEachValue"
        Me.CmbUoms.DataSource = Uoms
        Dim SelectedUom As TmtItemUomsSDO = Uoms.Find(Function(u) u.UomCode = DefaultUom)
        If SelectedUom IsNot Nothing Then Me.CmbUoms.SelectedItem = SelectedUom

        Me.UomHandlingId = PickingLine.MaiUomPrId.ToString()
        Me.UomHandlingDescription = PickingLine.UomPrDescription
        Me.UomPackingId = PickingLine.MaiUomScId.ToString()
        Me.UomPackingDescription = If(PickingLine.UomScDescription, If(PickingLine.UomPrDescription, String.Empty))
        Me.UomPackingEachValue = Packaging

        ' Lot and serial share PnlLoteSerial; each pair shows only when the line has a value.
        Dim HasLot As Boolean = Not String.IsNullOrEmpty(PickingLine.LpiLot)
        Dim HasSerial As Boolean = Not String.IsNullOrEmpty(PickingLine.LpiSerial)
        Me.LblLotValue.Text = PickingLine.LpiLot
        Me.LblLote.Visible = HasLot
        Me.LblLotValue.Visible = HasLot
        Me.LblSerialValue.Text = PickingLine.LpiSerial
        Me.LblSerial.Visible = HasSerial
        Me.LblSerialValue.Visible = HasSerial
        Me.PnlLoteSerial.Visible = HasLot Or HasSerial

        Me.LblExpiryDateValue.Text = If(PickingLine.LpiExpiryDate.HasValue, CStr(PickingLine.LpiExpiryDate.Value), String.Empty)
        Me.PnlExpiryDate.Visible = PickingLine.LpiExpiryDate IsNot Nothing
        Me.LblCreatedDateValue.Text = If(PickingLine.LpiCreatedDate.HasValue, CStr(PickingLine.LpiCreatedDate.Value), String.Empty)
        Me.PnlCreatedDate.Visible = PickingLine.LpiCreatedDate IsNot Nothing
        Me.LblWeightValue.Text = PickingLine.LpiWeight.ToString()
        Me.PnlWieght.Visible = PickingLine.LpiWeight IsNot Nothing

        ' The caption comes from the item and the value from the container item; a field panel
        ' shows only when the value exists.
        Dim FieldPanels() As Panel = {PnlField1, PnlField2, PnlField3, PnlField4, PnlField5}
        Dim FieldLabels() As Label = {LblField1, LblField2, LblField3, LblField4, LblField5}
        Dim FieldValues() As Label = {LblField1Value, LblField2Value, LblField3Value, LblField4Value, LblField5Value}
        Dim Captions() As String = {PickingLine.MaiField1Label, PickingLine.MaiField2Label, PickingLine.MaiField3Label, PickingLine.MaiField4Label, PickingLine.MaiField5Label}
        Dim Values() As String = {PickingLine.LpiField1, PickingLine.LpiField2, PickingLine.LpiField3, PickingLine.LpiField4, PickingLine.LpiField5}
        For i As Integer = 0 To 4
            FieldLabels(i).Text = Captions(i)
            FieldValues(i).Text = Values(i)
            FieldPanels(i).Visible = Not String.IsNullOrEmpty(Values(i))
        Next

        Me.LblCurrentLineNav.Text = PickingLine.RowNum & " " & My.Resources.MobileLang.TobPickingOfLbl & " " & PickingLine.RowCount
        ' RowNum counts from 1. Previous is off on the first line and Next is off on the last.
        Me.BtnPrevious.Enabled = PickingLine.RowNum.GetValueOrDefault() > 1
        Me.BtnNext.Enabled = PickingLine.RowNum.GetValueOrDefault() < PickingLine.RowCount.GetValueOrDefault()

        Me.LblTaskQtyEa.Text = PickingLine.CurrentTaskQtyea & " / " & PickingLine.TaskQtyea
        ' TaskComplete is a fraction. For example, 0.4567 shows as 45.67 %.
        Me.LblTaskPercent.Text = Math.Round(PickingLine.TaskComplete.GetValueOrDefault() * 100, 2) & " %"
        If ResetCounter Then RefreshPickingList(0)

        Me.PnlLpnConfirm.Visible = Me.boolConfirmLpn
        Me.PnlSkuConfirm.Visible = Me.boolConfirmSku
        Me.PnlLocationConfirm.Visible = Me.boolConfirmLocation

        ' Focus goes to the first required confirmation in the order LPN, SKU, location, else to
        ' the quantity.
        If Me.boolConfirmLpn Then
            Me.txtLpnConfirm.Focus()
        ElseIf Me.boolConfirmSku Then
            Me.txtSkuConfirm.Focus()
        ElseIf Me.boolConfirmLocation Then
            Me.txtLocationConfirm.Focus()
        Else
            Me.TxtQtyPack.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Suggests the largest unit of measure whose factor fits in Qty. Returns "count code" (for
    ''' example "2 CJ"), sets UomCant to the count, UomPR to the unit code and RemainingQuantity to
    ''' what is left in base units. When no unit fits, the whole quantity is given in the line's
    ''' primary unit and nothing remains, so GetComplexFormatQty always ends.
    ''' </summary>
    Private Function GetTheBestSugestUom(ByVal Qty As Integer, ByVal Uoms As List(Of BrireRa.TmtItemUomsSDO), ByRef RemainingQuantity As Integer, ByRef UomCant As Integer, ByRef UomPR As String) As String
        Dim Best As BrireRa.TmtItemUomsSDO = Nothing
        If Uoms IsNot Nothing Then
            For Each Uom As BrireRa.TmtItemUomsSDO In Uoms
                If Uom.ItuEachValue.GetValueOrDefault() > 0 AndAlso Uom.ItuEachValue.Value <= Qty Then
                    If Best Is Nothing OrElse Uom.ItuEachValue.Value > Best.ItuEachValue.Value Then Best = Uom
                End If
            Next
        End If

        If Best Is Nothing Then
            UomCant = Qty
            RemainingQuantity = 0
            UomPR = If(PickingLine Is Nothing, String.Empty, PickingLine.UomPrCode)
        Else
            ' For Qty 27 and a factor of 12: 2 units and 3 remaining.
            UomCant = CInt(Math.Floor(Qty / Best.ItuEachValue.Value))
            RemainingQuantity = CInt(Math.Floor(Qty - UomCant * Best.ItuEachValue.Value))
            UomPR = Best.UomCode
        End If
        Return String.Format("{0} {1}", UomCant, UomPR)
    End Function

End Class
