Imports DalvoDex.BrireRa

''' <summary>
''' Replenishment task (RP), opened from TasksFrm: shows the task's line (source LPN and location, item, lot,
''' destination LPN and location, quantity requested), takes the quantity moved and confirms it, as its sibling
''' task screens (InventoryTaskCycleCountingFrm, InventoryTaskReCountFrm) do. Atras pauses the task.
''' </summary>
Public Class ReplenishTaskFrm

    ''' <summary>
    ''' Kept so Atras can pause this same task.
    ''' </summary>
    Private Task As VmtTasksVo1SDO
    ''' <summary>
    ''' Holds TrpId, which the confirm call needs.
    ''' </summary>
    Private ReplenishTask As VinReplenishTasksVo1SDO

    Public Sub New()
        Me.InitializeComponent()
        SetResources()
    End Sub

    Private Sub SetResources()
        Me.Text = My.Resources.MobileLang.AppName
    End Sub

    ''' <summary>The task's TskOrderId is the replenishment (TrpId), as PW tasks carry their putaway key.</summary>
    Public Sub Initialize(ByVal Task As VmtTasksVo1SDO)
        Try
            Me.LblCurrentUser.Text = _Definitions.ctx.TscUser.UsrName
            Me.Task = Task
            Me.LblTitle.Text = Task.TskName & " [" & Task.TskId & "]"
            ' Clears the quantity first so a value from an earlier call does not remain.
            ClearQty()

            ' Looks up the replenishment by the task's order id in the session's owner and depot.
            ' A failure here or below only shows a message, and the fields already filled stay as
            ' they are.
            ReplenishTask = _Definitions.ServiceMobile.TinReplenishTasksVO1GetByKey(Task.TskOrderId, _Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId)
            Me.TxtLpnSrcValue.Text = ReplenishTask.LpnSrcCode
            Me.TxtLocationSrcValue.Text = ReplenishTask.TrpLpnLocationSrcDesc
            Me.TxtItemCodeValue.Text = ReplenishTask.MaiSku
            Me.TxtDescriptionValue.Text = ReplenishTask.MaiDescription
            Me.TxtLote.Text = ReplenishTask.LpiLot
            ' The lot panel is hidden when the lot is Nothing or empty.
            Me.PnlLote.Visible = Not String.IsNullOrEmpty(ReplenishTask.LpiLot)
            Me.TxtLpnDstValue.Text = ReplenishTask.LpnDstCode
            Me.TxtLocationDstValue.Text = ReplenishTask.TrpLpnLocationDstDesc
            ' Request 12 with handling unit "UN" shows "12 UN".
            Me.TxtQtyRequestValue.Text = ReplenishTask.TrpQtyRequest & " " & ReplenishTask.UomHandlingCode
            Me.LblUomValue.Text = ReplenishTask.UomHandlingCode
            Me.TxtQtyValue.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns to the shared task list. IsPause is True from Atras and False after a confirmed
    ''' replenishment.
    ''' </summary>
    Private Sub BackForm_Action(ByVal IsPause As Boolean)
        _Definitions._TasksFrm.Enabled = False
        _Definitions._TasksFrm.Show()
        _Definitions._TasksFrm.Enabled = True
        ' Atras pauses the task; a confirmed replenishment only refreshes the list.
        If IsPause Then
            _Definitions._TasksFrm.PauseTask(Task)
        Else
            _Definitions._TasksFrm.RefreshTasks()
        End If
        _Definitions._TasksFrm.BringToFront()
    End Sub

    Private Sub MitBackForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MitBackForm.Click
        Try
            BackForm_Action(True)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub ClearQty()
        Me.TxtQtyValue.Text = String.Empty
    End Sub

    Private Sub BtnQtyClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnQtyClear.Click
        ClearQty()
        Me.TxtQtyValue.Focus()
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MitAceptar.Click
        Try
            ' A Nullable without a value means there is no usable quantity, so nothing is sent. A
            ' zero does have a value and goes on to the confirmation.
            Dim Qty As Decimal? = Util.CTypeNDecimal(TxtQtyValue.Text)
            If Not Qty.HasValue Then
                MessageBox.Show(My.Resources.MobileLang.TinInventoryTaskLineQtyIsBlank, My.Resources.MobileLang.AppMsgBoxNotValidAlert, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If

            ' Only Yes confirms. No leaves the form open with the typed quantity.
            If MessageBox.Show(String.Format(My.Resources.MobileLang.TinInventoryTaskRcConfirm, Qty.Value), My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                ' If this call throws, BackForm_Action is not reached, so the user stays on the
                ' form and can retry.
                _Definitions.ServiceMobile.ConfirmReplenishTask(ReplenishTask.TrpId, Qty.Value, _Definitions.ctx.TscUser.UsrName)
                Me.BackForm_Action(False)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

End Class
