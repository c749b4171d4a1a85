' Drives the inbound-order LPN screen. The constructor loads localized captions and prepares a
' background worker. Initialize binds the form to a task, resets the LPN and item panels, and
' loads quality states and items. AddLPN and AddRef each build one docked panel inside PnlDetail
' and record it in HPanels under a running index held in CountPanel. The container buttons confirm
' with the user before calling the mobile service on the current Lpn. RefreshLpnItemList empties
' the detail panel and hands the reload to the background worker, and BackForm_Action returns to
' the parent form, optionally pausing the task there.
Imports DalvoDex.BrireRa
Imports System.ComponentModel
Imports DalvoDex.RegulatoryDao
Partial Public Class InboundOrderLpnCodeFrm
    Inherits System.Windows.Forms.Form

    Private DalvodexAMService As New BrireRa.DalvodexAMService
    Private RegulatoryDao As New RegulatoryDao
    ''' <summary>
    ''' Captions are set and the worker is wired only after InitializeComponent has created the
    ''' controls and the form, so both steps depend on that call running first.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        SetResources()
        ' The worker's DoWork and RunWorkerCompleted handlers are attached here once, so later
        ' refreshes only need to start it.
        InitBW()
    End Sub
    Private Sub SetResources()
        Me.Text = My.Resources.MobileLang.AppName
        LblTitle.Text = My.Resources.MobileLang.InboundOrderFrmTitleLbl
        LblLpn.Text = My.Resources.MobileLang.AppLpnContainerLbl
    End Sub
    ''' <summary>
    ''' Maps the index taken from CountPanel to each panel built by AddLPN or AddRef, so keys run 0,
    ''' 1, 2 in creation order.
    ''' </summary>
    Dim HPanels As New Hashtable
    ''' <summary>
    ''' Next index to hand out to a detail panel; ClearForm sets it back to zero.
    ''' </summary>
    Dim CountPanel As Integer = 0
    Dim numPosicionYDefecto As Integer = 21
    Dim AttrubuteLists As New Hashtable
    Private ItemId As Long = 0
    Private InOrderId As Long = 0

    Private MaiPackaging As Decimal = 0
    Private UomHandlingId As String = String.Empty
    Private UomHandlingDescription As String = String.Empty
    Private UomInboundId As String = String.Empty
    Private UomInboundDescription As String = String.Empty
    Private UomInboundEachValue As Decimal = 0
    Private UomPackingId As String = String.Empty
    Private UomPackingDescription As String = String.Empty
    Private MaiSerialNumber As String = String.Empty
    Private MaiLot As String = String.Empty
    Private MaiCreatedDate As String = String.Empty
    Private MaiExpiryDate As String = String.Empty
    Private MaiWeighing As String = String.Empty
    Private numInboundQty As Decimal = 0
    Private numAltQty As Decimal = 0
    Private UomPackingEachValue As Decimal = 0
    Private EanCode As String = String.Empty
    Private strOrderId As String = String.Empty
    Private ItemSku2 As String = String.Empty
    Private numDia As Integer = 0
    Private numMes As Integer = 0
    Private numAnio As Integer = 0
    Protected boolValidandoFechas As Boolean = False
    Private Skip As Integer = 1
    Private Take As Integer = 256
    Private strNombreColumna As String = String.Empty

    ''' <summary>
    ''' Prepares the form for one task; FrmPadre is kept so that BackForm_Action can return to it
    ''' later.
    ''' </summary>
    Public Sub Initialize(ByVal Task As VmtTasksVo1SDO, ByRef FrmPadre As Form)
        Try
            ' This flag is raised for the whole setup and lowered in Finally, so it drops back to
            ' False even when a step throws.
            boolValidandoFechas = True
            strOrderId = CStr(Task.TskOrderId)
            LblCurrentUser.Text = _Definitions.ctx.TscUser.UsrName
            TxtCodigo.Text = ""
            Me.Task = Task
            LblTitle.Text = My.Resources.MobileLang.InboundOrderFrmTitleLbl & " [" & Task.TskId & "]"
            ClearLpn()
            ClearForm()
            TxtLpn.Focus()
            txtInboundQty.ReadOnly = False
            LblCantidad.Visible = True
            LblCantidad.BringToFront()
            LnkCantidad.Visible = False
            _FrmPadre = FrmPadre
            ' Quality states are fetched for the current owner only while the shared cache in
            ' _Definitions is Nothing; every later Initialize reuses the cached list.
            If _Definitions.qualityStates Is Nothing Then
                _Definitions.qualityStates = _Definitions.ServiceMobile.findVmtQualityStatesVo1Criteria(CLng(_Definitions.ctx.TmtOwner.OwnId))
            End If
            ' DisplayMember and ValueMember are assigned before DataSource, so the combo binds
            ' QstName as its text and QstId as its value.
            CmbQualityStates.DisplayMember = "QstName"
            CmbQualityStates.ValueMember = "QstId"
            CmbQualityStates.DataSource = _Definitions.qualityStates
            LoadItems()
        Catch ex As Exception
            ' Rethrowing with Throw ex sends the failure to the caller, so whoever opens the form
            ' must handle it.
            Throw ex
        Finally
            boolValidandoFechas = False
        End Try
    End Sub

    Private Sub ClearPanel()
        SkuValue = ""
        TxtLpn.Text = ""
    End Sub

    ''' <summary>
    ''' Builds a header panel for a container showing its code, its description and a separator
    ''' line, and parents it to PnlDetail.
    ''' </summary>
    Private Sub AddLPN(ByVal o As VinLpnsVo6SDO, ByVal Section As String)
        Dim Index As Integer
        Dim LblCode, LblDescription, LblLine As Label
        Dim PnlInfo As Panel
        Try
            ' The index is read before CountPanel is bumped: with CountPanel at 2, this panel is
            ' stored under key 2 and the counter moves on to 3.
            Index = CountPanel
            CountPanel += 1
            PnlInfo = New Panel
            LblCode = New Label
            LblDescription = New Label
            LblLine = New Label
            PnlInfo.Controls.Add(LblCode)
            PnlInfo.Controls.Add(LblDescription)
            PnlInfo.Controls.Add(LblLine)
            PnlInfo.Dock = DockStyle.Top
            PnlInfo.Name = "LpnInfoPnl"
            PnlInfo.Tag = New DateTime(2013, 8, 23, 12, 8, 2, 907)
            PnlInfo.Parent = PnlDetail
            LblCode.Font = New Font("Tahoma", 8.6F, FontStyle.Bold)
            LblCode.ForeColor = Color.DarkBlue
            LblCode.Name = "LpnInfoCodeLblValue"
            LblCode.Text = o.LpnCode
            LblDescription.ForeColor = Color.Black
            LblDescription.Name = "LpnInfoDescriptionLblValue"
            LblDescription.Text = o.LpsDescription
            LblLine.Dock = DockStyle.Bottom
            LblLine.Font = New Font("Tahoma", 9.0F, FontStyle.Bold)
            LblLine.ForeColor = Color.DarkGray
            LblLine.Name = "LpnInfoLineLbl"
            LblLine.Text = "__________________________________"
            LblLine.TextAlign = ContentAlignment.TopRight
            ' Any exception while building the panel is only written to the debug output, so a
            ' failure leaves the panel out of HPanels and does not reach the caller.
            HPanels.Add(Index, PnlInfo)
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds one item row with SKU, description, quantity and unit, plus a context menu whose
    ''' select entry is handled by MitSelect_Click.
    ''' </summary>
    Private Sub AddRef(ByVal o As VinLpnItemsVo4SDO)
        Dim MnuContext As ContextMenu
        Dim Index As Integer
        Dim LblCode, LblDescription, LblLine As Label
        Dim PnlInfo As Panel
        Dim LblQty, LblUom As Label
        Dim MitSelect As MenuItem
        Try
            Index = CountPanel
            CountPanel += 1
            PnlInfo = New Panel
            LblDescription = New Label
            LblQty = New Label
            LblCode = New Label
            LblUom = New Label
            LblLine = New Label
            MnuContext = New ContextMenu
            MitSelect = New MenuItem
            MitSelect.Text = My.Resources.MobileLang.ViewDetailSkuSelectLbl
            AddHandler MitSelect.Click, AddressOf MitSelect_Click
            MnuContext.MenuItems.Add(MitSelect)
            PnlInfo.Controls.Add(LblCode)
            PnlInfo.Controls.Add(LblDescription)
            PnlInfo.Controls.Add(LblQty)
            PnlInfo.Controls.Add(LblUom)
            PnlInfo.Controls.Add(LblLine)
            PnlInfo.ContextMenu = MnuContext
            PnlInfo.Dock = DockStyle.Top
            PnlInfo.Location = New Point(0, 0)
            PnlInfo.Name = "ItemInfoPnl"
            ' The panel keeps the whole item object in Tag, so code that receives the panel can
            ' get the item back from it.
            PnlInfo.Tag = o
            PnlInfo.Parent = PnlDetail
            LblCode.Font = New Font("Tahoma", 8.0F, FontStyle.Bold)
            LblCode.ForeColor = Color.DarkBlue
            LblCode.Name = "ItemInfoCodeLblValue"
            LblCode.Text = o.MaiSku
            LblDescription.ForeColor = Color.Black
            LblDescription.Name = "ItemInfoDescriptionLblValue"
            LblDescription.Text = o.MaiDescription
            LblQty.ForeColor = Color.Black
            LblQty.Name = "ItemInfoQtyLblValue"
            LblQty.Text = CStr(o.LpiQty)
            LblUom.ForeColor = Color.Black
            LblUom.Name = "ItemInfoUomLblValue"
            LblUom.Text = o.UomDescription
            LblLine.Dock = DockStyle.Bottom
            LblLine.Font = New Font("Tahoma", 8.0F, FontStyle.Bold)
            LblLine.ForeColor = Color.DarkGray
            LblLine.Name = "ItemInfoLineLbl"
            LblLine.Text = "__________________________________"
            LblLine.TextAlign = ContentAlignment.TopRight
            HPanels.Add(Index, PnlInfo)
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub

    Private Sub BtnChild_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub BtnBackChild_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Hides every entry sub-panel, blanks the quantity, lot, date and weight inputs, and removes
    ''' the dynamic rows from PnlDetail.
    ''' </summary>
    Private Sub ClearForm()
        pnlItems.Visible = False
        pnlEnregistreQuantite.Visible = False
        PnlEncabezadoMaterial.Visible = False
        txtInboundQty.Text = ""
        txtAltQty.Text = ""
        LblSku.Text = ""
        LblAltUom.Text = ""
        LblUoM.Text = ""
        CmbQualityStates.SelectedIndex = -1
        TxtLote.Text = ""
        TxtFechaFabricacion.Text = ""
        TxtFechaVencimiento.Text = ""
        TxtPeso.Text = ""
        btnPanelAltQty.Visible = True
        pnlAltQty.Visible = False
        txtAltQty.Visible = False
        pnlEstado.Visible = False
        PnlLote.Visible = False
        PnlFabricacion.Visible = False
        PnlVencimiento.Visible = False
        PnlPeso.Visible = False
        MenuItem1.Enabled = False
        ' The first eight controls of PnlDetail are kept and only the ones after them are removed.
        ' With 10 controls, LastIndex starts at 9; the loop runs for i = 8 and 9 and removes
        ' indexes 9 and then 8, which leaves 8 controls.
        If PnlDetail.Controls.Count > 7 Then
            Dim LastIndex As Integer = PnlDetail.Controls.Count - 1
            For i As Integer = 8 To LastIndex
                PnlDetail.Controls.RemoveAt(LastIndex)
                LastIndex -= 1
            Next
        End If
        CountPanel = 0
        TxtCodigo.Focus()
        PnlDetail.Visible = True
    End Sub

    Private Sub BtnOpenContainer_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Both container buttons do nothing until an Lpn is loaded.
        If Lpn Is Nothing Then Exit Sub
        Try
            ' Button2 makes No the default answer, so the container is opened only after an
            ' explicit Yes.
            If MessageBox.Show(My.Resources.MobileLang.AppOpenContainerQuestionMessage, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                _Definitions.ServiceMobile.OpenInboundTaskContainer(CLng(Task.TskId), Lpn.LpnId.Value, _Definitions.ctx.TscUser.UsrName)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub BtnCloseContainer_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If Lpn Is Nothing Then Exit Sub
        Try
            Dim FrmLocation As InputBoxLocationFrm
            Dim LocReference As Long
            Dim LocType As String
            Dim SelectedLocation As VlyLocationsVo1SDO
            ' A container with no children cannot be closed; the user is told so and no service
            ' call is made.
            If Lpn.LpnChilds = 0 Then
                MessageBox.Show(My.Resources.MobileLang.AppCloseContainerEmptyMessage, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If
            If MessageBox.Show(My.Resources.MobileLang.AppCloseContainerQuestionMessage, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                FrmLocation = New InputBoxLocationFrm(My.Resources.MobileLang.InboundOrderFrmOrderLocationConfirm & vbLf & Task.TskNotes, False, True, True)
                ' The location dialog returns the chosen location, and Nothing means the user
                ' cancelled, which ends the close without calling the service.
                SelectedLocation = FrmLocation.ShowDialog()
                FrmLocation.Dispose()
                If SelectedLocation Is Nothing Then Exit Sub
                LocType = SelectedLocation.LocType
                LocReference = CLng(SelectedLocation.LocReference)
                Cursor.Current = Cursors.WaitCursor
                ' The close call sends the owner, depot, task, LPN id as text, and the chosen
                ' location type and reference. The form is cleared only after this call returns
                ' without an exception.
                _Definitions.ServiceMobile.CloseInboundTaskContainer(CLng(_Definitions.ctx.TmtOwner.OwnId), CLng(_Definitions.ctx.TmtDepot.DptId), CLng(Task.TskId), CStr(Lpn.LpnId.Value), LocType, LocReference, _Definitions.ctx.TscUser.UsrName)
                ClearForm()
            End If
        Catch ex As Exception
            ' The cursor is reset before the error box appears so that it is not left busy during
            ' the message; Finally resets it again on every path.
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub BtnAddItems_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' The item dialog is disposed by Using whether or not the user confirms it.
            Using FrmItem As New InboundOrderItemFrm
            FrmItem.Initialize(Task, Lpn)
            ' The LPN code is read before the dialog opens, and the list is refreshed with that
            ' code once the dialog returns OK.
            Dim LpnCode As String = Lpn.LpnCode
            If FrmItem.ShowDialog() = DialogResult.OK Then
                MsgBox(My.Resources.MobileLang.InboundOrderFrmOrderSuccessfully, MsgBoxStyle.OkOnly, Nothing)
                RefreshLpnItemList(0, LpnCode, Nothing)
            End If
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub MIBackForm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MitMainMenu.Click
        If MessageBox.Show(My.Resources.MobileLang.AppPauseTaskQuestionMessage, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then BackForm_Action(True)
    End Sub

    ''' <summary>
    ''' The parent is disabled while it is shown and then enabled again. A pause is sent only when
    ''' the parent is a TasksFrm or a RecepcionTareasPorDocumentoFrm; any other parent is just shown
    ''' and brought to the front.
    ''' </summary>
    Private Sub BackForm_Action(ByVal IsPause As Boolean)
        _FrmPadre.Enabled = False
        _FrmPadre.Show()
        _FrmPadre.Enabled = True
        If IsPause Then
            If TypeOf _FrmPadre Is TasksFrm Then CType(_FrmPadre, TasksFrm).PauseTask(Task)
            If TypeOf _FrmPadre Is RecepcionTareasPorDocumentoFrm Then CType(_FrmPadre, RecepcionTareasPorDocumentoFrm).PauseTask(Task)
        End If
        _FrmPadre.BringToFront()
    End Sub

    Private Sub InitBW()
        mBW = New BackgroundWorker()
        AddHandler mBW.RunWorkerCompleted, AddressOf mBW_RunWorkerCompleted
        AddHandler mBW.DoWork, AddressOf mBW_DoWork
        ' Progress reporting and cancellation are both enabled, so the worker's handlers may
        ' report progress or check for a cancel request.
        mBW.WorkerReportsProgress = True
        mBW.WorkerSupportsCancellation = True
    End Sub

    ''' <summary>
    ''' Reloads the detail list off the UI thread. The old panels and their HPanels entries are
    ''' dropped before the worker starts, and CurrentIndex is passed as the worker's argument.
    ''' </summary>
    Private Sub RefreshLpnItemList(ByVal CurrentIndex As Integer, ByVal LpnCode As String, Optional ByVal Sku As String = Nothing)
        Cursor.Current = Cursors.WaitCursor
        PnlDetail.Controls.Clear()
        HPanels.Clear()
        ' The LPN code and SKU filter are stored on the form before the worker is started.
        CodeLpn = LpnCode
        SkuValue = Sku
        ' RunWorkerAsync throws InvalidOperationException if the worker is still busy, so this
        ' method must not be called again before the previous run completes.
        mBW.RunWorkerAsync(CurrentIndex)
    End Sub
End Class
