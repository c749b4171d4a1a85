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

End Class
