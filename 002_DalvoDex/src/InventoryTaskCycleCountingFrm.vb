' A form that shows one cycle-counting task, takes the counted quantity from the operator and
' submits it. Initialize must be called after construction with the task. It loads the counting
' record through the mobile service, fills the location, LPN, item and description fields, and
' shows the lot, manufacture date, expiry date and serial panels only when their values are
' non-empty. The save handler checks and confirms the quantity, then completes the task with that
' record's id. Both exit paths return to the shared tasks form: back pauses the task, and a
' successful save refreshes the list.
Imports DalvoDex.BrireRa
Public Class InventoryTaskCycleCountingFrm


   ''' <summary>
   ''' Set by Initialize and passed to PauseTask when the user goes back.
   ''' </summary>
   Private Task As VmtTasksVo1SDO
   ''' <summary>
   ''' Stays Nothing until Initialize loads it. A save before that throws on CyctId, and the Catch
   ''' in BtnSave_Click shows the message.
   ''' </summary>
   Private InventoryTaskCycleCounting As VinCycleCountingTasksVo2SDO

   Public Sub New()
      Me.InitializeComponent()
      SetResources()
   End Sub

   ''' <summary>
   ''' Overridden with an empty body, so no background is painted.
   ''' </summary>
   Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
   End Sub

   Private Sub SetResources()
      Me.Text = My.Resources.MobileLang.AppName
      Me.LblTitle.Text = My.Resources.MobileLang.InventoryTaskCycleCountingFrmTitleFrm
   End Sub

   Public Sub Initialize(ByVal Task As VmtTasksVo1SDO)
      Try
         Me.LblCurrentUser.Text = _Definitions.ctx.TscUser.UsrName

         Me.Task = Task
         ' Appends the task id in brackets, e.g. title plus " [42]" for task 42.
         Me.LblTitle.Text = My.Resources.MobileLang.InventoryTaskCycleCountingFrmTitleFrm & " [" & Task.TskId & "]"
         ClearForm()

         InventoryTaskCycleCounting = _Definitions.ServiceMobile.findVinCycleCountingTasksVo2ByTaskCriteria(Task.TskId)
         Me.TxtLocationCodeValue.Text = InventoryTaskCycleCounting.CyctLocation
         Me.TxtLpnCodeValue.Text = InventoryTaskCycleCounting.CyctLpnCode
         Me.TxtItemCodeValue.Text = InventoryTaskCycleCounting.CyctItemSku
         Me.TxtDescriptionValue.Text = InventoryTaskCycleCounting.CyctItemDescription
         ' Each optional field follows the same rule: its panel is visible only when the value is
         ' neither Nothing nor empty. Otherwise the panel is hidden, even if its text box still
         ' holds an earlier value.
         If (InventoryTaskCycleCounting.CyctItemLot IsNot Nothing) Then
            If (Not String.IsNullOrEmpty(InventoryTaskCycleCounting.CyctItemLot)) Then
               Me.TxtLote.Text = InventoryTaskCycleCounting.CyctItemLot
               Me.PnlLote.Visible = True
            Else
               Me.PnlLote.Visible = False
            End If
         Else
            Me.PnlLote.Visible = False
         End If

         If (InventoryTaskCycleCounting.CyctItemCreatedDate IsNot Nothing) Then
            If (Not String.IsNullOrEmpty(InventoryTaskCycleCounting.CyctItemCreatedDate)) Then
               Me.TxtFechaFabricacion.Text = InventoryTaskCycleCounting.CyctItemCreatedDate
               Me.PnlFechaFabricacion.Visible = True
            Else
               Me.PnlFechaFabricacion.Visible = False
            End If
         Else
            Me.PnlFechaFabricacion.Visible = False
         End If
         If (InventoryTaskCycleCounting.CyctItemExpiryDate IsNot Nothing) Then
            If (Not String.IsNullOrEmpty(InventoryTaskCycleCounting.CyctItemExpiryDate)) Then
               Me.TxtFechaCaducidad.Text = InventoryTaskCycleCounting.CyctItemExpiryDate
               Me.PnlFechaCaducidad.Visible = True
            Else
               Me.PnlFechaCaducidad.Visible = False
            End If
         Else
            Me.PnlFechaCaducidad.Visible = False
         End If
         If (InventoryTaskCycleCounting.CyctItemSerial IsNot Nothing) Then
            If (Not String.IsNullOrEmpty(InventoryTaskCycleCounting.CyctItemSerial)) Then
               Me.TxtSerial.Text = InventoryTaskCycleCounting.CyctItemSerial
               Me.PnlSerial.Visible = True
            Else
               Me.PnlSerial.Visible = False
            End If
         Else
            Me.PnlSerial.Visible = False
         End If

         ' The count label is "C" followed by the unit description.
         Me.LblCountValue.Text = "C" + InventoryTaskCycleCounting.CyctUomDescription
         Me.TxtQtyValue.Text = String.Empty
         ' Starts with an empty quantity and puts the cursor in it so the operator can type
         ' straight away.
         Me.TxtQtyValue.Focus()
      Catch ex As Exception
         MessageBox.Show(ex.Message)
      End Try
   End Sub

   Private Sub ClearForm()

   End Sub

   ''' <summary>
   ''' The tasks form is disabled while it is shown, then re-enabled and brought to front. IsPause
   ''' chooses between pausing Task and just reloading the list. This form is not closed here.
   ''' </summary>
   Private Sub BackForm_Action(ByVal IsPause As Boolean)
      _Definitions._TasksFrm.Enabled = False
      _Definitions._TasksFrm.Show()
      _Definitions._TasksFrm.Enabled = True

      If IsPause = True Then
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
         ' Util.CTypeNDecimal gives a nullable decimal. When it has no value, a blank-quantity
         ' warning is shown and nothing is sent.
         Dim Qty As Decimal? = Util.CTypeNDecimal(TxtQtyValue.Text)
         If (Not Qty.HasValue) Then
            System.Windows.Forms.MessageBox.Show(My.Resources.MobileLang.TinInventoryTaskLineQtyIsBlank, My.Resources.MobileLang.AppMsgBoxNotValidAlert, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            Exit Sub
         End If

         Dim Message As String
         Message = String.Format(My.Resources.MobileLang.TinInventoryTaskRcConfirm, Qty.Value)
         ' Only a Yes answer sends the count. No leaves the form as it is, with the typed quantity
         ' kept.
         If System.Windows.Forms.MessageBox.Show(Message, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
            ' If this call throws, the Catch shows the error, no success message appears and the
            ' form stays open for another try.
            _Definitions.ServiceMobile.completeCycleCountingTask(InventoryTaskCycleCounting.CyctId, Qty.Value, _Definitions.ctx.TscUser.UsrName)
            System.Windows.Forms.MessageBox.Show(My.Resources.MobileLang.TinInventoryTaskRcSuccess, My.Resources.MobileLang.AppMsgBoxMessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            Me.BackForm_Action(False)
         End If
      Catch ex As Exception
         MessageBox.Show(ex.Message)
      End Try
   End Sub

End Class
