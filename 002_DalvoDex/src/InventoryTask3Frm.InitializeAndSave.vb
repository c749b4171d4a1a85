Imports DalvoDex.BrireRa

Partial Class InventoryTask3Frm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prepares the form for one inventory task at the location chosen in the parent screen. The
    ''' form is kept in _Definitions and reused, so every call starts from a cleared screen.
    ''' Exceptions are passed to the caller after the date-validation flag is cleared.
    ''' </summary>
    Public Sub Initialize(ByVal Task As BrireRa.VmtTasksVo1SDO, ByVal FrmPadre As Form, ByVal LocType As String, ByVal LocationId As Long, ByVal LocationText As String)
        Try
            ' Set for the whole of initialization, so the focus changes below do not run the date
            ' checks. The Finally block clears it even when a step throws.
            boolValidandoFechas = True
            Me.Task = Task
            _FrmPadre = FrmPadre
            ' The service client and the attribute-list cache are created on the first call only.
            If DalvodexAMService Is Nothing Then DalvodexAMService = New BrireRa.DalvodexAMService
            If AttrubuteLists Is Nothing Then AttrubuteLists = New Hashtable

            Me.Text = My.Resources.MobileLang.AppName
            LblCurrentUser.Text = _Definitions.ctx.TscUser.UsrName
            LblTitle.Text = My.Resources.MobileLang.InventoryFrmTitleLbl & " [" & Task.TskId & "]"

            ClearLpn()
            ClearForm()

            ' The location comes from the parent screen, so it is shown without asking again.
            LocationType = LocType
            Me.LocationId = LocationId
            TxtUbicacion.Text = LocationText
            HasChanges = False

            ' Quality states are fetched for the context owner only once and kept in _Definitions.
            If _Definitions.qualityStates Is Nothing Then
                _Definitions.qualityStates = _Definitions.ServiceMobile.findVmtQualityStatesVo1Criteria(CLng(_Definitions.ctx.TmtOwner.OwnId))
            End If
            CmbQualityStates.DisplayMember = "QstName"
            CmbQualityStates.ValueMember = "QstId"
            CmbQualityStates.DataSource = _Definitions.qualityStates
            CmbQualityStates.SelectedIndex = -1

            ' The location is given, so the container is the first field. Focus() has no effect
            ' before ShowDialog, hence ActiveControl as well.
            TxtLpn.Focus()
            Me.ActiveControl = TxtLpn
        Catch ex As Exception
            Throw ex
        Finally
            boolValidandoFechas = False
        End Try
    End Sub

    ''' <summary>
    ''' Leaves the dialog opened with ShowDialog by InventoryTask4Frm. IsPause True (Atras) gives
    ''' Cancel; False (task finished) gives OK, on which the parent reloads itself.
    ''' </summary>
    Private Sub BackForm_Action(ByVal IsPause As Boolean)
        If IsPause Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Else
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    ''' <summary>
    ''' Resets the item, quantity and attribute inputs to their empty, hidden state and drops the
    ''' attribute combos that SearchCodigo added to PnlDetail. Container and location are kept.
    ''' </summary>
    Private Sub ClearForm()
        PnlEncabezadoMaterial.Visible = False
        TxtCodigo.Text = ""
        LblSku.Text = ""
        TxtDescripcion.Text = ""
        LblUom.Text = ""
        LblAltUom.Text = ""
        txtQty.Text = ""
        txtAltQty.Text = ""
        txtQty.ReadOnly = False
        LblCantidad.Visible = True
        LblCantidad.BringToFront()
        LnkCantidad.Visible = False
        CmbQualityStates.SelectedIndex = -1
        TxtLote.Text = ""
        TxtFechaFabricacion.Text = ""
        TxtFechaVencimiento.Text = ""
        TxtPeso.Text = ""
        btnPanelAltQty.Visible = False
        pnlAltQty.Visible = False
        txtAltQty.Visible = False
        PnlUnidadSecundaria.Visible = False
        pnlEstado.Visible = False
        PnlLote.Visible = False
        PnlFabricacion.Visible = False
        PnlVencimiento.Visible = False
        PnlPeso.Visible = False
        MitScanCodes.Enabled = False

        ' Only the attribute combos are removed; the designer panels of PnlDetail stay.
        For i As Integer = PnlDetail.Controls.Count - 1 To 0 Step -1
            If TypeOf PnlDetail.Controls(i) Is LanveTec.ComboBoxControl Then PnlDetail.Controls.RemoveAt(i)
        Next

        ItemId = 0
        ItemLine = Nothing
        ItemSku2 = String.Empty
        MaiPackaging = 0
        UomHandlingId = String.Empty
        UomHandlingDescription = String.Empty
        UomInboundId = String.Empty
        UomInboundDescription = String.Empty
        UomInboundEachValue = 0
        UomPackingId = String.Empty
        UomPackingDescription = String.Empty
        UomPackingEachValue = 0
        SerialNumbers = New List(Of String)

        TxtCodigo.Focus()
        PnlDetail.Visible = True
    End Sub

    Private Sub ClearLpn()
        TxtLpn.Text = ""
        CodeLpn = Nothing
        Lpn = Nothing
        TxtLpn.Focus()
    End Sub

    ''' <summary>
    ''' Empties the location box and forgets the chosen location, so MitVerDetalle passes Nothing
    ''' until a new one is picked.
    ''' </summary>
    Private Sub ClearUbicacion()
        TxtUbicacion.Text = ""
        LocationType = Nothing
        LocationId = Nothing
        TxtUbicacion.Focus()
    End Sub

    Private Sub TxtLpn_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtLpn.KeyUp
        Try
            ' Enter looks the typed container up; a blank code keeps focus here.
            If e.KeyCode = Keys.Enter AndAlso TxtLpn.Text.Trim <> "" Then
                CodeLpn = TxtLpn.Text.Trim
                QueryLpn(CodeLpn)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub TxtCodigo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtCodigo.KeyUp
        Try
            ' The form is cleared before the search, keeping the code that was typed.
            If e.KeyCode = Keys.Enter Then
                Dim Code As String = TxtCodigo.Text
                ClearForm()
                TxtCodigo.Text = Code
                SearchCodigo()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub BtnLpnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLpnClear.Click
        Try
            ClearLpn()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub BtnCodigoClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCodigoClear.Click
        Try
            ClearForm()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub MIBackForm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MitMainMenu.Click
        If MessageBox.Show(My.Resources.MobileLang.AppPauseTaskQuestionMessage, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then BackForm_Action(True)
    End Sub

    Private Sub MitAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MitAceptar.Click
        Try
            Guardar()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the count as InventoryTask4Frm does (CreateInventoryCount, with no LPN item, since the stock was not
    ''' expected there), or keeps it in the local database while WorkOffline is set; then returns OK so that the
    ''' parent reloads. The quantity is in inbound units plus the alternate quantity, as in InventoryTask4Frm.
    ''' </summary>
    Private Sub Guardar()
        Try
            boolValidandoFechas = True
            Dim Qty As Decimal
            Dim Weight As Decimal = Nothing
            Dim Fields As String = String.Empty

            If Not LocationId.HasValue Then
                MessageBox.Show(My.Resources.MobileLang.TinInventoryTaskLineLocationIsBlank, "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                TxtUbicacion.Focus()
                Return
            End If
            If ItemId = 0 Then
                MessageBox.Show("Es necesario ingresar el código", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                TxtCodigo.Focus()
                Return
            End If
            If String.IsNullOrEmpty(txtQty.Text) And String.IsNullOrEmpty(txtAltQty.Text) Then
                MessageBox.Show("Es necesario ingresar la cantidad", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                txtQty.Focus()
                Return
            End If

            Qty = Util.CTypeDecimal(txtQty.Text) * UomInboundEachValue
            If UomHandlingId <> UomInboundId Then
                Qty += Util.CTypeDecimal(txtAltQty.Text)
            ElseIf UomInboundId <> UomPackingId Then
                Qty += Util.CTypeDecimal(txtAltQty.Text) * MaiPackaging
            End If
            If Qty <= 0 Then
                MessageBox.Show("La cantidad ingresada no es permitida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                txtQty.Focus()
                Return
            End If

            If PnlLote.Visible AndAlso String.IsNullOrEmpty(TxtLote.Text) Then
                MessageBox.Show("Es necesario ingresar el lote", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                TxtLote.Focus()
                Return
            End If
            If PnlFabricacion.Visible AndAlso Not FechaValida(TxtFechaFabricacion.Text) Then
                MessageBox.Show("Es necesario ingresar una fecha de fabricación valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                TxtFechaFabricacion.Focus()
                Return
            End If
            If PnlVencimiento.Visible AndAlso Not FechaValida(TxtFechaVencimiento.Text) Then
                MessageBox.Show("Es necesario ingresar una fecha de vencimiento valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                TxtFechaVencimiento.Focus()
                Return
            End If
            If PnlPeso.Visible Then
                If Not Util.CTypeNDecimal(TxtPeso.Text).HasValue Then
                    MessageBox.Show("Es necesario ingresar el peso", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                    TxtPeso.Focus()
                    Return
                End If
                Weight = Util.CTypeDecimal(TxtPeso.Text)
            End If

            ' Attribute values as "attributeId:valueId", ","-joined.
            For Each CmbControl As LanveTec.ComboBoxControl In PnlDetail.Controls.OfType(Of LanveTec.ComboBoxControl)()
                If CmbControl.Combobox.SelectedValue IsNot Nothing Then
                    Fields = Fields & If(Fields = "", "", ",") & CmbControl.Id & ":" & CmbControl.Combobox.SelectedValue.ToString().Trim()
                End If
            Next

            If MessageBox.Show(String.Format(My.Resources.MobileLang.TinInventoryTaskRcConfirm, Qty & " " & UomHandlingDescription), My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1) <> DialogResult.Yes Then
                Return
            End If

            Cursor.Current = Cursors.WaitCursor
            If _Definitions.WorkOffline Then
                Dim Local As New ServiceLocal
                Local.CreateInventoryCount(New TinInventoryCountsEO With {.INVC_TASK_ID = Task.TskId, .INVC_LOCATION_TYPE = LocationType,
                    .INVC_LOCATION_ID = LocationId.Value, .INVC_LOCATION_CODE = TxtUbicacion.Text, .INVC_LPN_ID = If(Lpn Is Nothing, Nothing, Lpn.LpnId),
                    .INVC_LPN_CODE = If(TxtLpn.Text = "", Nothing, TxtLpn.Text), .INVC_ITEM_ID = ItemId, .INVC_ITEM_SKU = LblSku.Text,
                    .INVC_ITEM_DESCRIPTION = TxtDescripcion.Text, .INVC_QTY = Qty, .INVC_UOM_ID = CLng(UomHandlingId),
                    .INVC_CREATED_BY = _Definitions.ctx.TscUser.UsrName, .INVC_CREATED_ON = Now, .INVC_STATE = "P"})
            Else
                _Definitions.ServiceMobile.CreateInventoryCount(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, Task.TskId, LocationType,
                    LocationId.Value, If(Lpn Is Nothing, 0, Lpn.LpnId), ItemId, Qty, TxtLote.Text, TxtFechaFabricacion.Text, TxtFechaVencimiento.Text,
                    Weight, String.Join(",", SerialNumbers), If(CmbQualityStates.SelectedValue Is Nothing, 0, CmbQualityStates.SelectedValue),
                    Fields, _Definitions.ctx.TscUser.UsrName, 0)
            End If
            HasChanges = True
            BackForm_Action(False)
        Finally
            boolValidandoFechas = False
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>A "dd/MM/yyyy" text that names a real day.</summary>
    Private Function FechaValida(ByVal Fecha As String) As Boolean
        Dim Partes As String() = Fecha.Split("/")
        If Partes.Length <> 3 OrElse Not IsNumeric(Partes(0)) OrElse Not IsNumeric(Partes(1)) OrElse Not IsNumeric(Partes(2)) Then Return False
        Return Util.ValidarFecha(CInt(Partes(0)), CInt(Partes(1)), CInt(Partes(2)))
    End Function

End Class
