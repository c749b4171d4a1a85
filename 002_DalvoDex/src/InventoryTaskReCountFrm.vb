' Drives the recount screen for one inventory task. Initialize fetches the task's recount record
' from ServiceMobile, fills the read-only fields, shows the optional detail panels and records the
' task's three units of measure. The operator types a count in the inbound unit and, after opening
' the alternate panel, an extra count whose unit depends on how the handling, inbound and packing
' ids compare. BtnSave_Click folds both counts into one total, shows it split by GetFormatQty for
' confirmation, sends it with CompleteInventoryTaskRc and returns to _TasksFrm through
' BackForm_Action. Initialize must run before saving, since saving and formatting read the unit
' fields it fills.
Imports DalvoDex.BrireRa

Public Class InventoryTaskReCountFrm

#Region "Variables Globales"
    ''' <summary>
    ''' Task being recounted; kept so BackForm_Action can pass it to PauseTask.
    ''' </summary>
    Private Task As VmtTasksVo1SDO
    ''' <summary>
    ''' Recount record loaded in Initialize; its ItrcId identifies the count that BtnSave_Click
    ''' sends.
    ''' </summary>
    Private InventoryTasRc As VinInventoryTaskRcVo1SDO

    ''' <summary>
    ''' The unit fields below are copied from the recount record in Initialize and compared by id in
    ''' Initialize, GetFormatQty and BtnSave_Click; the Decimal fields start at 0 because Nothing
    ''' converts to zero.
    ''' </summary>
    Dim UomHandlingId As String = String.Empty
    Dim UomHandlingDescription As String = String.Empty

    Dim UomInboundId As String = String.Empty
    Dim UomInboundDescription As String = String.Empty
    ''' <summary>
    ''' Multiplier for the main quantity box, so a count typed in inbound units becomes part of the
    ''' total sent to the service.
    ''' </summary>
    Dim UomInboundEachValue As Decimal = Nothing

    Dim UomPackingId As String = String.Empty
    Dim UomPackingDescription As String = String.Empty
    ''' <summary>
    ''' Factor for the packing unit: it multiplies an alternate count in BtnSave_Click and divides
    ''' the total in GetFormatQty.
    ''' </summary>
    Dim UomPackingEachValue As Decimal = Nothing

#End Region

#Region " Constructor "
    Public Sub New()

        ' Llamada necesaria para diseñador.
        InitializeComponent()
        SetResources()
    End Sub
#End Region

#Region " LANGUAGE "
    ''' <summary>
    ''' Left empty without calling MyBase, so the default background painting is skipped for this
    ''' form.
    ''' </summary>
    Protected Overrides Sub OnPaintBackground(ByVal e As System.Windows.Forms.PaintEventArgs)
    End Sub 'OnPaintBackground


    Private Sub SetResources()
        '// The following line only affects the titlebar.
        Me.Text = My.Resources.MobileLang.AppName

        LblTitle.Text = My.Resources.MobileLang.InventoryFrmTitleLbl
    End Sub
#End Region

#Region "Inicialización"
    ''' <summary>
    ''' Fills the form for the given task; any failure, including the service call, is shown in a
    ''' message box and leaves the form only partly filled.
    ''' </summary>
    Public Sub Initialize(ByVal Task As VmtTasksVo1SDO)
        Try

            'Mostrar el nombre del usuario que esta en sesión.
            LblCurrentUser.Text = ctx.TscUser.UsrName
            Me.Task = Task
            Me.LblTitle.Text = My.Resources.MobileLang.InventoryFrmTitleLbl & " [" & Task.TskId & "]"

            'Se borrara todo el contenido de los controles del formulario
            ClearForm()

            'Obtenemos la información de la tarea que se ha seleccionado
            InventoryTasRc = ServiceMobile.VinInventoryTaskRcByTask(Task.TskId)

            'Mostrar la información obtenida
            TxtLocationCodeValue.Text = InventoryTasRc.ItrcLocation
            TxtLpnCodeValue.Text = InventoryTasRc.ItrcLpnCode
            TxtItemCodeValue.Text = InventoryTasRc.ItrcItemSku
            TxtDescriptionValue.Text = InventoryTasRc.ItrcItemDescription
            txtQty.Text = String.Empty
            txtAltQty.Text = String.Empty

            ' Each optional detail (lot, manufacture date, expiry date, serial, weight) has its
            ' panel shown only when the value is non-empty; Nothing and an empty string both hide
            ' it.
            If InventoryTasRc.ItrcItemLot IsNot Nothing Then
                If Not String.IsNullOrEmpty(InventoryTasRc.ItrcItemLot) Then
                    TxtLote.Text = InventoryTasRc.ItrcItemLot
                    PnlLote.Visible = True
                Else
                    PnlLote.Visible = False
                End If
            Else
                PnlLote.Visible = False
            End If
            If InventoryTasRc.ItrcItemCreatedDate IsNot Nothing Then
                If Not String.IsNullOrEmpty(InventoryTasRc.ItrcItemCreatedDate) Then
                    TxtFechaFabricacion.Text = InventoryTasRc.ItrcItemCreatedDate
                    PnlFechaFabricacion.Visible = True
                Else
                    PnlFechaFabricacion.Visible = False
                End If
            Else
                PnlFechaFabricacion.Visible = False
            End If
            If InventoryTasRc.ItrcItemExpiryDate IsNot Nothing Then
                If Not String.IsNullOrEmpty(InventoryTasRc.ItrcItemExpiryDate) Then
                    TxtFechaCaducidad.Text = InventoryTasRc.ItrcItemExpiryDate
                    PnlFechaCaducidad.Visible = True
                Else
                    PnlFechaCaducidad.Visible = False
                End If
            Else
                PnlFechaCaducidad.Visible = False
            End If
            If InventoryTasRc.ItrcItemSerial IsNot Nothing Then
                If Not String.IsNullOrEmpty(InventoryTasRc.ItrcItemSerial) Then
                    TxtSerial.Text = InventoryTasRc.ItrcItemSerial
                    PnlSerial.Visible = True
                Else
                    PnlSerial.Visible = False
                End If
            Else
                PnlSerial.Visible = False
            End If
            If InventoryTasRc.ItrcItemWeight IsNot Nothing Then
                If Not String.IsNullOrEmpty(InventoryTasRc.ItrcItemWeight) Then
                    txtPeso.Text = InventoryTasRc.ItrcItemWeight
                    pnlPeso.Visible = True
                Else
                    pnlPeso.Visible = False
                End If
            Else
                pnlPeso.Visible = False
            End If


            UomHandlingId = InventoryTasRc.ItrcUomId
            UomHandlingDescription = InventoryTasRc.ItrcUomDescription

            UomInboundId = InventoryTasRc.UomInboundId
            UomInboundDescription = InventoryTasRc.UomInboundDescription
            UomInboundEachValue = InventoryTasRc.UomInboundEachValue

            UomPackingId = InventoryTasRc.UomPackingId
            UomPackingDescription = InventoryTasRc.UomPackingDescription
            UomPackingEachValue = InventoryTasRc.UomPackingEachValue

            ' The alternate panel starts hidden, so txtAltQty adds nothing to the total unless the
            ' operator opens it.
            pnlAltQty.Visible = False
            ' The main box is always labelled with the inbound unit, which matches the
            ' UomInboundEachValue multiplier used in BtnSave_Click.
            LblUom.Text = UomInboundDescription
            ' The alternate field is labelled with the handling unit when it differs from inbound,
            ' otherwise with the packing unit. If all three ids are equal, LblAltUom is
            ' cleared.
            If UomHandlingId <> UomInboundId Then
                LblAltUom.Text = UomHandlingDescription
            Else
                If UomInboundId <> UomPackingId Then
                    LblAltUom.Text = UomPackingDescription
                Else
                    LblAltUom.Text = String.Empty
                End If
            End If


            txtQty.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
#End Region

#Region "Limpieza de formulario"
    Private Sub ClearForm()

    End Sub
#End Region

#Region "Backs"
    ''' <summary>
    ''' Returns to _TasksFrm: IsPause True pauses the current task (back menu), False refreshes the
    ''' task list (after a saved count). _TasksFrm is disabled while Show runs and enabled again
    ''' before the pause or refresh.
    ''' </summary>
    Private Sub BackForm_Action(ByVal IsPause As Boolean)
        '// Se actualiza el formulario anterior antes de mostrarlo.
        _TasksFrm.Enabled = False
        _TasksFrm.Show()
        _TasksFrm.Enabled = True
        If IsPause Then
            _TasksFrm.PauseTask(Task) 'Manda a pausa la tarea
        Else
            _TasksFrm.RefreshTasks() 'SE manda a llamar la sub RefreshTasks (Solo en el boton Aceptar)
        End If
        _TasksFrm.BringToFront()
    End Sub

    ''' <summary>
    ''' Back menu: leaves without saving and pauses the task.
    ''' </summary>
    Private Sub MitBackForm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MitBackForm.Click
        Try
            BackForm_Action(True)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
#End Region

#Region "Condición de Cantidad"
    Private Sub ClearQty()
        txtQty.Text = String.Empty
        txtAltQty.Text = String.Empty
    End Sub

    ''' <summary>
    ''' Empties both quantity boxes and puts focus back on the main one.
    ''' </summary>
    Private Sub BtnQtyClear_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ClearQty()
        txtQty.Focus()
    End Sub

    ''' <summary>
    ''' Builds the quantity text for the confirmation message. When handling equals inbound the
    ''' total is shown as is; otherwise it is split into whole packing units plus a remainder in
    ''' handling units, each on its own line. Example: Cantidad 27 with UomPackingEachValue 12 gives
    ''' Floor(27/12)=2 packing and 27 Mod 12=3 handling; with 24 the remainder is 0 and only the
    ''' packing line appears. On the split path UomPackingEachValue must be nonzero.
    ''' </summary>
    Private Function GetFormatQty(ByVal Cantidad As Decimal)
        Dim Handling As String = String.Empty
        Dim aux As Decimal = Nothing
        Dim auxPacking As Decimal = Nothing

        If UomHandlingId = UomInboundId Then
            Handling = Cantidad & " " & UomHandlingDescription
        Else
            'Every Packing
            auxPacking = (Math.Floor(Cantidad / UomPackingEachValue))
            aux = Cantidad Mod UomPackingEachValue
            'Packing
            Handling = vbLf & auxPacking & " " & UomPackingDescription.Trim

            If aux > 0 Then
                Handling = Handling & vbLf & aux & " " & UomHandlingDescription
            End If
        End If

        Return Handling
    End Function

    Private Sub BtnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MitAceptar.Click

        Try
            Dim ConfirmMessage As String
            Dim CantidadX As Decimal = Nothing
            Dim CantidadAlt As Decimal = Nothing

            ' Saving stops only when both boxes are empty; one filled box is enough.
            If String.IsNullOrEmpty(txtQty.Text) And String.IsNullOrEmpty(txtAltQty.Text) Then
                MessageBox.Show("Es necesario ingresar la cantidad", "Alerta", MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                txtQty.Focus()
                Exit Sub
            End If

            ' Example: 3 typed with UomInboundEachValue 10 gives 30 before any alternate count is
            ' added.
            CantidadX = CTypeDecimal(txtQty.Text) * UomInboundEachValue
            ' Hiding the alternate panel clears txtAltQty, so only a value entered while it is
            ' shown is added.
            CantidadAlt = CTypeDecimal(txtAltQty.Text)


            ' The alternate count's unit follows the same rule as LblAltUom. When handling differs
            ' from inbound, the count is added unchanged (30 + 5 = 35). Otherwise, when inbound
            ' differs from packing, it is multiplied by UomPackingEachValue (5 with factor 12 adds
            ' 60). When all three ids are equal it is ignored.
            If UomHandlingId <> UomInboundId Then
                CantidadX = CantidadX + CantidadAlt
            Else
                If UomInboundId <> UomPackingId Then
                    CantidadX = CantidadX + (CantidadAlt * UomPackingEachValue)
                End If
            End If




            Dim Qty = CTypeNDecimal(CantidadX)

            ' A Nothing result from CTypeNDecimal blocks the save with a warning.
            If Qty Is Nothing Then
                MessageBox.Show(My.Resources.MobileLang.TinInventoryTaskLineQtyIsBlank, My.Resources.MobileLang.AppMsgBoxNotValidAlert, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If

            ' The total is shown split into units so the operator confirms it before anything is
            ' sent.
            ConfirmMessage = String.Format(My.Resources.MobileLang.TinInventoryTaskRcConfirm, Me.GetFormatQty(Qty))

            If MessageBox.Show(ConfirmMessage, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo,
                               MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then


                'Invoke the DalvoDex Service
                ServiceMobile.CompleteInventoryTaskRc(InventoryTasRc.ItrcId, Qty, ctx.TscUser.UsrName)
                ' Success is shown only after CompleteInventoryTaskRc returns; if the call throws,
                ' the Catch shows the error and the form stays open.
                MessageBox.Show(My.Resources.MobileLang.TinInventoryTaskRcSuccess, My.Resources.MobileLang.AppMsgBoxMessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

                BackForm_Action(False) 'Ejecuta la funcion BackForm_Action con el IsPause=False (Esto cierra el formulario y refresca el de las tareas disponibles)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub TxtQty_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtQty.KeyPress

        Try
            'Si es numero o es control (backspace) se permite.
            If Not IsNumeric(e.KeyChar) And Not Char.IsControl(e.KeyChar) And Not Char.IsDigit(e.KeyChar) Then
                ' Marking the key handled keeps it out of the box; digits and control keys, Enter
                ' included, pass through.
                e.Handled = True
            Else
                If e.KeyChar = vbCr Then
                    ' Enter moves to the alternate box only while it is shown, otherwise to the
                    ' lot field.
                    If txtAltQty.Visible Then
                        txtAltQty.Focus()
                    Else
                        TxtLote.Focus()
                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub txtAltQty_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAltQty.KeyPress
        Try
            'Si es numero o es control (backspace) se permite.
            If Not IsNumeric(e.KeyChar) And Not Char.IsControl(e.KeyChar) And Not Char.IsDigit(e.KeyChar) Then
                e.Handled = True
            Else
                If e.KeyChar = vbCr Then
                    ' Enter in the alternate box moves on to the lot field.
                    TxtLote.Focus()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
#End Region


    ''' <summary>
    ''' Toggles the alternate-count panel. Hiding it also empties txtAltQty so the save ignores that
    ''' count, and focus moves to whichever box is left for input.
    ''' </summary>
    Private Sub btnPanelAltQty_Click_1(sender As Object, e As EventArgs) Handles btnPanelAltQty.Click
        Try
            If pnlAltQty.Visible Then
                pnlAltQty.Visible = False
                txtAltQty.Visible = False
                txtAltQty.Text = String.Empty
                txtQty.Focus()
            Else
                pnlAltQty.Visible = True
                txtAltQty.Visible = True
                txtAltQty.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
End Class
