' Lets an operator add material lines to an inbound order: enter or generate an LPN code, look up
' a Sku, fill in lot, fabrication and expiry dates when the item requires them, pick a quality
' state and type a quantity. Initialize must run before the form loads; it takes the parent form,
' the InboundOrder and the caller's ListView, and gives both the order's materiales table and the
' local dsConsulta working table the same column schema. Load copies the order's rows into
' dsConsulta, and each Guardar merges or appends a row there, updates the ListView and copies the
' whole table back into the order. A BackgroundWorker pages LPN items from the mobile service into
' docked row panels. boolValidandoFechas is a shared flag that keeps the date LostFocus checks
' from running while other code moves focus or shows message boxes.
Imports LanveTec
Imports System.ComponentModel
Public Class InboundOrderCreateDetailFrm
    ''' <summary>
    ''' Service proxy owned by this form; btnCrearSecuenciaLPN_Click_1 uses it to get the next LPN
    ''' code.
    ''' </summary>
    Private DalvodexAMService As New BrireRa.DalvodexAMService
    Private RegulatoryDao As New RegulatoryDao
    ''' <summary>
    ''' Row panels built by AddLPN and AddRef, keyed by the CountPanel value at creation;
    ''' RefreshLpnItemList disposes and clears them before each new page.
    ''' </summary>
    Private HPanels As New Hashtable()
    ''' <summary>
    ''' Source of HPanels keys. It only grows, so each panel gets a distinct key and Hashtable.Add
    ''' never meets a duplicate, even after HPanels.Clear.
    ''' </summary>
    Private CountPanel As Int32 = 0
    Private numPosicionYDefecto As Integer = 21
    ''' <summary>
    ''' LPN code handed to the background worker; RefreshLpnItemList sets it before RunWorkerAsync
    ''' because mBW_DoWork reads it from this field, not from its argument.
    ''' </summary>
    Private CodeLpn As String
    ''' <summary>
    ''' Cache of item-list values keyed by list id, filled on first use by InitializeField so each
    ''' list is fetched from the service once per form instance.
    ''' </summary>
    Private AttrubuteLists As New Hashtable()
    ''' <summary>
    ''' MaiId of the item from the last successful Sku lookup; TxtLote_KeyPress passes it to
    ''' sp_batch_info.
    ''' </summary>
    Private ItemId As Int64 = 0
    Private InOrderId As Int64 = 0

    ''' <summary>
    ''' Paging window for LPN items: FetchStart is the lowest offset and FetchSize the page length
    ''' passed to VinLpnItemsVo4GetList.
    ''' </summary>
    Private Const FetchStart As Int32 = 0
    Private Const FetchSize As Int32 = 5
    ''' <summary>
    ''' Offset of the page last requested; mBW_DoWork writes it from its argument, and the paging
    ''' buttons read it to compute the next offset.
    ''' </summary>
    Private CurrentIndex As Int32

    ''' <summary>
    ''' Flag values compared against ComboBoxControl.SoloLectura; a field is made read-only only
    ''' when it equals Yes.
    ''' </summary>
    Private Const Yes As String = "Y"
    Private Const No As String = "N"
    Private _FrmPadre As Form = Nothing
    Private SerialNumbers As List(Of String)
    Private ItemLine As String()
    'Definicion de variables Nuevas
    Private MaiPackaging As Decimal = Nothing
    Private UomHandlingId As String = String.Empty
    Private UomHandlingDescription As String = String.Empty
    Private UomInboundId As String = String.Empty
    Private UomInboundDescription As String = String.Empty
    Private UomInboundEachValue As Decimal = Nothing
    Private UomPackingId As String = String.Empty
    Private UomPackingDescription As String = String.Empty
    Private MaiSerialNumber As String = String.Empty
    Private MaiLot As String = String.Empty
    Private MaiCreatedDate As String = String.Empty
    Private MaiExpiryDate As String = String.Empty
    Private MaiWeighing As String = String.Empty
    Private numInboundQty As Decimal = Nothing
    Private numAltQty As Decimal = Nothing
    Private UomPackingEachValue As Decimal = Nothing
    Private EanCode As String = String.Empty
    Private strNombreColumna As String = ""
    ''' <summary>
    ''' Order being edited, set by Initialize; its dsDetalle.materiales table is the one Load copies
    ''' from and Guardar writes back to.
    ''' </summary>
    Private InboundOrder As InboundOrder = Nothing
    ''' <summary>
    ''' Holds the Sku as typed, then the MaiSku returned by the lookup.
    ''' </summary>
    Private Sku As String = String.Empty
    Private _Lineas As String = String.Empty
    ''' <summary>
    ''' Caller's ListView, set by Initialize; Guardar adds or rebuilds its items so the caller's
    ''' list follows dsConsulta.
    ''' </summary>
    Private _lvDetalle As ListView = Nothing

    Public Property Lineas() As String
        Get
            Return _Lineas
        End Get
        Set(ByVal value As String)
            _Lineas = value
        End Set
    End Property

    ''' <summary>
    ''' Order matters: InitializeComponent creates the controls SetResources writes to, and InitBW
    ''' must create mBW before any RefreshLpnItemList call uses it.
    ''' </summary>
    Public Sub New()


        InitializeComponent()
        SetResources()
        InitBW()
    End Sub
    ''' <summary>
    ''' Loads the window and title captions from the MobileLang resources, so they follow the
    ''' resource culture.
    ''' </summary>
    Private Sub SetResources()
        Me.Text = My.Resources.MobileLang.AppName
        LblTitle.Text = My.Resources.MobileLang.InboundOrderFrmTitleLbl
    End Sub
    ''' <summary>
    ''' Must be called before the form is shown, since the Load handler reads Me.InboundOrder. It
    ''' hides every entry panel, records the order and the ListView, creates the column schemas on
    ''' first use and binds the quality state combo. Any exception is rethrown to the caller after
    ''' the Finally restores the cursor and clears boolValidandoFechas.
    ''' </summary>
    Public Sub Initialize(ByRef FrmPadre As System.Windows.Forms.Form, ByRef InboundOrder As InboundOrder, ByRef lvDetalle As ListView)
        Try
            Windows.Forms.Cursor.Current = Cursors.WaitCursor
            ClearLpn()
            pnlCantidad.Visible = False
            pnlEncabezado.Visible = False
            PnlFabricacion.Visible = False
            PnlVencimiento.Visible = False
            PnlLote.Visible = False
            pnlEstado.Visible = False
            ' Raised so that the focus changes below, such as txtLpn.Focus, do not trigger the
            ' date LostFocus checks; the Finally lowers it again.
            boolValidandoFechas = True

            LblCurrentUser.Text = _Definitions.ctx.TscUser.UsrName
            Me.InboundOrder = InboundOrder
            _lvDetalle = lvDetalle
            LblTitle.Text = My.Resources.MobileLang.InboundOrderFrmTitleLbl
            ClearLpn()
            ClearForm()
            ' Columns are added only when the table has none, so calling Initialize again for the
            ' same order does not try to add a second column of the same name, which
            ' DataColumnCollection.Add rejects.
            If InboundOrder.dsDetalle.materiales.Columns.Count = 0 Then

                ' Column order here must match the dsConsulta block below: Load and Guardar copy
                ' rows between the two tables by column index, not by name.
                InboundOrder.dsDetalle.materiales.Columns.Add("IolId", GetType(Int64))
                InboundOrder.dsDetalle.materiales.Columns.Add("MaiId", GetType(Int64))
                InboundOrder.dsDetalle.materiales.Columns.Add("MaiSku", GetType(String)).Caption = "Sku"
                InboundOrder.dsDetalle.materiales.Columns.Add("MaiDescription", GetType(String)).Caption = "Descripción"
                InboundOrder.dsDetalle.materiales.Columns.Add("IolQaStateId", GetType(Int64))
                InboundOrder.dsDetalle.materiales.Columns.Add("qstName", GetType(String)).Caption = "Estado"
                InboundOrder.dsDetalle.materiales.Columns.Add("IolLot", GetType(String)).Caption = "Lote"
                InboundOrder.dsDetalle.materiales.Columns.Add("IolCreatedDate", GetType(DateTime)).Caption = "Fecha Creación"
                InboundOrder.dsDetalle.materiales.Columns.Add("IolExpiryDate", GetType(DateTime)).Caption = "Feha Vencimiento"
                InboundOrder.dsDetalle.materiales.Columns.Add("IolQty", GetType(Decimal)).Caption = "Cantidad"
                InboundOrder.dsDetalle.materiales.Columns.Add("IolLpnCode", GetType(String)).Caption = "Lpn"
            End If

            ' Same schema in the same order as the order's table; dsConsulta is the working copy
            ' that Guardar searches and edits.
            If dsConsulta.materiales.Columns.Count = 0 Then
                dsConsulta.materiales.Columns.Add("IolId", GetType(Int64))
                dsConsulta.materiales.Columns.Add("MaiId", GetType(Int64))
                dsConsulta.materiales.Columns.Add("MaiSku", GetType(String)).Caption = "Sku"
                dsConsulta.materiales.Columns.Add("MaiDescription", GetType(String)).Caption = "Descripción"
                dsConsulta.materiales.Columns.Add("IolQaStateId", GetType(Int64))
                dsConsulta.materiales.Columns.Add("qstName", GetType(String)).Caption = "Estado"
                dsConsulta.materiales.Columns.Add("IolLot", GetType(String)).Caption = "Lote"
                dsConsulta.materiales.Columns.Add("IolCreatedDate", GetType(DateTime)).Caption = "Fecha Creación"
                dsConsulta.materiales.Columns.Add("IolExpiryDate", GetType(DateTime)).Caption = "Feha Vencimiento"
                dsConsulta.materiales.Columns.Add("IolQty", GetType(Decimal)).Caption = "Cantidad"
                dsConsulta.materiales.Columns.Add("IolLpnCode", GetType(String)).Caption = "Lpn"
            End If


            _FrmPadre = FrmPadre
            txtLpn.Focus()

            ' Quality states are fetched once for the current owner and cached in _Definitions, so
            ' later forms reuse the same array.
            If _Definitions.qualityStates Is Nothing Then

                _Definitions.qualityStates = _Definitions.ServiceMobile.findVmtQualityStatesVo1Criteria(_Definitions.ctx.TmtOwner.OwnId)
            End If

            ' DisplayMember and ValueMember are set before DataSource so the combo shows QstName
            ' and returns QstId from the first binding; Guardar uses SelectedValue as the
            ' IolQaStateId.
            CmbQualityStates.DisplayMember = "QstName"
            CmbQualityStates.ValueMember = "QstId"
            CmbQualityStates.DataSource = _Definitions.qualityStates

        Catch ex As Exception
            Throw ex
        Finally
            boolValidandoFechas = False
            Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Sub
    Private Sub ClearPanel()
        SkuValue = ""
    End Sub
    ''' <summary>
    ''' Builds one header panel for an LPN: its code in bold dark blue, its description and a
    ''' bottom-docked rule line. The panel is docked to the top of PnlDetail and stored in HPanels
    ''' under the next CountPanel key. Any exception goes only to the debug output, so a failed
    ''' panel is silently left out.
    ''' </summary>
    Private Sub AddLPN(ByVal o As BrireRa.VinLpnsVo6SDO, ByVal Section As String)

        Try
            ' The key is taken before the increment, so the first panel gets 0, the next 1, and so
            ' on.
            Dim ctrlIndex As Int32 = CountPanel
            CountPanel = CountPanel + 1
            Dim panel As New Panel()
            Dim LpnInfoCodeLblValue As New Label()
            Dim LpnInfoDescriptionLblValue As New Label()
            Dim LpnInfoLineLbl As New Label()
            panel.Controls.Add(LpnInfoCodeLblValue)
            panel.Controls.Add(LpnInfoDescriptionLblValue)


            panel.Controls.Add(LpnInfoLineLbl)

            panel.Dock = DockStyle.Top
            panel.Name = "LpnInfoPnl"
            panel.Tag = New DateTime(2013, 8, 23, 12, 8, 2, 907)

            ' Setting Parent adds the panel to PnlDetail.Controls, which RefreshLpnItemList later
            ' clears.
            panel.Parent = PnlDetail
            '------------------------------------------------------------------
            LpnInfoCodeLblValue.Font = New System.Drawing.Font("Tahoma", 8.6!, System.Drawing.FontStyle.Bold)
            LpnInfoCodeLblValue.ForeColor = System.Drawing.Color.DarkBlue

            LpnInfoCodeLblValue.Name = "LpnInfoCodeLblValue"
            LpnInfoCodeLblValue.Text = o.LpnCode
            '------------------------------------------------------------------
            LpnInfoDescriptionLblValue.ForeColor = System.Drawing.Color.Black
            LpnInfoDescriptionLblValue.Name = "LpnInfoDescriptionLblValue"
            LpnInfoDescriptionLblValue.Text = o.LpsDescription
            '------------------------------------------------------------------
            LpnInfoLineLbl.Dock = System.Windows.Forms.DockStyle.Bottom
            LpnInfoLineLbl.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
            LpnInfoLineLbl.ForeColor = System.Drawing.Color.DarkGray
            LpnInfoLineLbl.Name = "LpnInfoLineLbl"
            LpnInfoLineLbl.Text = "__________________________________"
            LpnInfoLineLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter

            HPanels.Add(ctrlIndex, panel)
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds one item row panel showing Sku, description, quantity and unit, with a context menu
    ''' whose select entry opens the Sku detail form. The SDO is kept in panel.Tag, which is how
    ''' MitSelect_Click finds the item behind the panel the user pressed.
    ''' </summary>
    Private Sub AddRef(ByVal o As BrireRa.VinLpnItemsVo4SDO)

        Try
            Dim ctrlIndex As Int32 = CountPanel
            CountPanel = CountPanel + 1
            Dim panel As New Panel()
            Dim ItemInfoDescriptionLblValue As New Label()
            Dim ItemInfoQtyLblValue As New Label()
            Dim ItemInfoCodeLblValue As New Label()
            Dim ItemInfoUomLblValue As New Label()
            Dim ItemInfoLineLbl As New Label()


            Dim contextMenu As New ContextMenu()
            Dim MitSelect As New MenuItem()

            MitSelect.Text = My.Resources.MobileLang.ViewDetailSkuSelectLbl

            ' Every row's menu item shares the one MitSelect_Click handler; the handler tells rows
            ' apart through the menu's SourceControl, not through the sender alone.
            AddHandler MitSelect.Click, AddressOf MitSelect_Click
            contextMenu.MenuItems.Add(MitSelect)

            panel.Controls.Add(ItemInfoCodeLblValue)
            panel.Controls.Add(ItemInfoDescriptionLblValue)
            panel.Controls.Add(ItemInfoQtyLblValue)
            panel.Controls.Add(ItemInfoUomLblValue)
            panel.Controls.Add(ItemInfoLineLbl)

            panel.ContextMenu = contextMenu
            panel.Dock = DockStyle.Top
            panel.Location = New System.Drawing.Point(0, 0)
            panel.Name = "ItemInfoPnl"
            panel.Tag = o
            panel.Parent = PnlDetail
            '------------------------------------------------------------------
            ItemInfoCodeLblValue.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
            ItemInfoCodeLblValue.ForeColor = System.Drawing.Color.DarkBlue
            ItemInfoCodeLblValue.Name = "ItemInfoCodeLblValue"
            ItemInfoCodeLblValue.Text = o.MaiSku
            '------------------------------------------------------------------
            ItemInfoDescriptionLblValue.ForeColor = System.Drawing.Color.Black
            ItemInfoDescriptionLblValue.Name = "ItemInfoDescriptionLblValue"
            ItemInfoDescriptionLblValue.Text = o.MaiDescription
            '------------------------------------------------------------------
            ItemInfoQtyLblValue.ForeColor = System.Drawing.Color.Black
            ItemInfoQtyLblValue.Name = "ItemInfoQtyLblValue"
            ' CStr turns the numeric quantity into text using the current culture.
            ItemInfoQtyLblValue.Text = CStr(o.LpiQty)
            '------------------------------------------------------------------
            ItemInfoUomLblValue.ForeColor = System.Drawing.Color.Black
            ItemInfoUomLblValue.Name = "ItemInfoUomLblValue"
            ItemInfoUomLblValue.Text = o.UomDescription


            '------------------------------------------------------------------
            ItemInfoLineLbl.Dock = System.Windows.Forms.DockStyle.Bottom
            ItemInfoLineLbl.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
            ItemInfoLineLbl.ForeColor = System.Drawing.Color.DarkGray
            ItemInfoLineLbl.Name = "ItemInfoLineLbl"
            ItemInfoLineLbl.Text = "__________________________________"
            ItemInfoLineLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter

            HPanels.Add(ctrlIndex, panel)
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub

    Private Sub BtnChild_Click(ByVal sender As Object, ByVal e As EventArgs)


    End Sub
    Private Sub BtnBackChild_Click(ByVal sender As Object, ByVal e As EventArgs)


    End Sub

    ''' <summary>
    ''' Resets the item entry fields and hides every entry panel, leaving txtLpn untouched so
    ''' several items can be saved into the same LPN. SelectedIndex -1 means Guardar refuses to save
    ''' until a quality state is chosen again; the next Sku lookup sets it from the item's default.
    ''' </summary>
    Private Sub ClearForm()
        txtSku.Text = String.Empty
        TxtDescripcion.Text = String.Empty
        TxtLote.Text = String.Empty
        TxtFechaFabricacion.Text = String.Empty
        TxtFechaVencimiento.Text = String.Empty
        txtCantidad.Text = String.Empty
        CmbQualityStates.SelectedIndex = -1
        pnlCantidad.Visible = False
        pnlEncabezado.Visible = False
        PnlFabricacion.Visible = False
        PnlVencimiento.Visible = False
        PnlLote.Visible = False
        pnlEstado.Visible = False

    End Sub


    ''' <summary>
    ''' Asks for confirmation, with No as the default button, before leaving.
    ''' </summary>
    Private Sub MIBackForm_Click(ByVal sender As Object, ByVal e As EventArgs)
        If MessageBox.Show("Esta seguro que desea salir", My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

            BackForm_Action(True)
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Setting DialogResult closes a form shown with ShowDialog and reports Cancel to the caller.
    ''' </summary>
    Private Sub BackForm_Action(ByVal IsPause As Boolean)

        DialogResult = Windows.Forms.DialogResult.Cancel

    End Sub

    Private mBW As BackgroundWorker
    ''' <summary>
    ''' Creates the single worker used for LPN item paging; DoWork runs off the UI thread, and
    ''' RunWorkerCompleted is raised back on the UI thread, where it can build panels.
    ''' </summary>
    Private Sub InitBW()
        mBW = New BackgroundWorker()
        AddHandler mBW.RunWorkerCompleted, AddressOf mBW_RunWorkerCompleted
        AddHandler mBW.DoWork, AddressOf mBW_DoWork
        mBW.WorkerReportsProgress = True
        mBW.WorkerSupportsCancellation = True
    End Sub
    ''' <summary>
    ''' Results written by mBW_DoWork and read by mBW_RunWorkerCompleted; they live in fields
    ''' because DoWork passes nothing back through e.Result.
    ''' </summary>
    Private Lpn As BrireRa.VinLpnsVo6SDO
    Private LpnItems() As BrireRa.VinLpnItemsVo4SDO
    Private LpnItemsCount As Int64
    ''' <summary>
    ''' Sku filter for the worker; set before RunWorkerAsync and cleared by BtnRefreshLpn_Click and
    ''' ClearPanel.
    ''' </summary>
    Private SkuValue As String
    ''' <summary>
    ''' Starts loading one page of an LPN's items. It disposes and removes the current row panels,
    ''' stores the LPN code and Sku filter in fields the worker reads, then hands the offset to the
    ''' worker. The parameter CurrentIndex shadows the field of that name; the field changes only
    ''' when mBW_DoWork runs. Calling this while the worker is still busy makes RunWorkerAsync throw
    ''' InvalidOperationException. The wait cursor is reset in mBW_RunWorkerCompleted.
    ''' </summary>
    Private Sub RefreshLpnItemList(ByVal CurrentIndex As Int32, ByVal LpnCode As String, Optional ByVal Sku As String = Nothing)
        Windows.Forms.Cursor.Current = Cursors.WaitCursor

        ' Panels are disposed before PnlDetail.Controls.Clear because clearing only detaches them.
        For Each oldPanel As Control In HPanels.Values
            Util.DisposeRowPanel(oldPanel)
        Next
        PnlDetail.Controls.Clear()
        HPanels.Clear()

        CodeLpn = LpnCode
        SkuValue = Sku
        mBW.RunWorkerAsync(CurrentIndex)
    End Sub
    ''' <summary>
    ''' Runs on the worker thread: reads the page offset from the argument, then asks the service
    ''' for the LPN header, one page of up to FetchSize items from that offset, and the total item
    ''' count, all filtered by owner, depot, CodeLpn and SkuValue. An exception rethrown here ends
    ''' up in e.Error of RunWorkerCompleted instead of ending the worker thread.
    ''' </summary>
    Private Sub mBW_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        Try

            Dim Range As Int32 = CType(e.Argument, Int32)
            CurrentIndex = Range

            Lpn = _Definitions.ServiceMobile.VinLpnsVo6GetList(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, CodeLpn)

            LpnItems = _Definitions.ServiceMobile.VinLpnItemsVo4GetList(CurrentIndex, FetchSize, _Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, CodeLpn, SkuValue)
            LpnItemsCount = _Definitions.ServiceMobile.VinLpnItemsVo4RowCount(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, CodeLpn, SkuValue)

        Catch ex As Exception
            Throw ex
        End Try
    End Sub


    ''' <summary>
    ''' Runs after the worker. An error from DoWork is rethrown into this method's own Catch and
    ''' shown in a message box, and a missing LPN or item array ends quietly with no rows. Otherwise
    ''' one AddRef panel is created per item returned.
    ''' </summary>
    Private Sub mBW_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
        Try

            If e.Error IsNot Nothing Then Throw e.Error
            If Lpn Is Nothing Then Exit Sub
            If LpnItems Is Nothing Then Exit Sub

            For Each LpnItem As BrireRa.VinLpnItemsVo4SDO In LpnItems
                AddRef(LpnItem)
            Next

            Dim Cnt As Int32 = LpnItems.Length
            Dim Top As Int32 = CurrentIndex + Math.Min(FetchSize, Cnt)


        Catch ex As Exception
            Windows.Forms.Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)


        Finally
            Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Reloads the current page for the loaded LPN with the Sku filter cleared; nothing happens
    ''' until an LPN has been loaded.
    ''' </summary>
    Private Sub BtnRefreshLpn_Click(ByVal sender As Object, _
                                    ByVal e As System.EventArgs)


        If Lpn Is Nothing Then Exit Sub
        SkuValue = ""
        RefreshLpnItemList(CurrentIndex, Lpn.LpnCode)

    End Sub
    ''' <summary>
    ''' Steps back one page of FetchSize: 10 becomes 5, and 0 stays at FetchStart.
    ''' </summary>
    Private Sub BtnPreviousRangeLpn_Click(ByVal sender As Object, _
                                          ByVal e As System.EventArgs)
        RefreshLpnItemList(Math.Max(FetchStart, CurrentIndex - FetchSize), Lpn.LpnCode)

    End Sub

    ''' <summary>
    ''' Moves forward one page: with CurrentIndex 5 and FetchSize 5 it requests items from offset
    ''' 10.
    ''' </summary>
    Private Sub BtnNextRangeLpn_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        RefreshLpnItemList(CurrentIndex + FetchSize, Lpn.LpnCode)

    End Sub

    Private Sub BtnMoreLpn_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub TxtListSkuSearch_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try

            If e.KeyCode = Keys.Enter Then
            End If
        Catch ex As Exception

            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)

        End Try

    End Sub

    ''' <summary>
    ''' Reopens the interface of the loaded LPN, but only when its LpnInterface is "CI" and the user
    ''' confirms; any other value just shows the not-valid alert. After the service call the item
    ''' list is reloaded from offset 0. That reload runs on the worker, so the completion message
    ''' can appear before the new rows do.
    ''' </summary>
    Private Sub BtnInterface_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            If Lpn Is Nothing Then
                Exit Sub
            End If

            If Lpn.LpnInterface = "CI" Then
                If MessageBox.Show(My.Resources.MobileLang.LpnOIAlert, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    Windows.Forms.Cursor.Current = Cursors.WaitCursor
                    _Definitions.ServiceMobile.LpnOpenInterface(Lpn.LpnId, _Definitions.ctx.TscUser.UsrName)
                    RefreshLpnItemList(0, Lpn.LpnCode)
                    MessageBox.Show(My.Resources.MobileLang.LpnDoItOIAlert, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.OK, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                End If

            Else
                MessageBox.Show(My.Resources.MobileLang.LpnOINotValidAlert, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.OK, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            End If
        Catch ex As Exception

            Windows.Forms.Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)

        Finally
            Windows.Forms.Cursor.Current = Cursors.Default
        End Try


    End Sub
    ''' <summary>
    ''' Recovers the item behind a row from the clicked menu item: MenuItem.Parent is the row's
    ''' ContextMenu, its SourceControl is the row panel, and the panel's Tag holds the
    ''' VinLpnItemsVo4SDO set by AddRef. A new detail form replaces the one in _Definitions each
    ''' time; it is shown first and then initialized with the item's owner, depot, LpiId and LPN
    ''' code. Failures go only to the debug output.
    ''' </summary>
    Private Sub MitSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            _Definitions._QueryViewDetailSkuFrm = New QueryViewDetailSkuFrm
            Dim menuItem As MenuItem = sender
            Dim contextMenu As ContextMenu = menuItem.Parent
            Dim panel As Panel = contextMenu.SourceControl
            Dim selLpnItems As BrireRa.VinLpnItemsVo4SDO = CType(panel.Tag, BrireRa.VinLpnItemsVo4SDO)
            _Definitions._QueryViewDetailSkuFrm.Show()

            _Definitions._QueryViewDetailSkuFrm.Refresh()
            _Definitions._QueryViewDetailSkuFrm.Initialize(selLpnItems.LpnOwnerId, selLpnItems.LpnDepotId, selLpnItems.LpiId, selLpnItems.LpnCode)
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub

    Private Sub BtnLpnClear_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ClearLpn()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub BtnCodigoClear_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ClearCodigo()
            ClearForm()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Saves the current entry. Guardar shows its own validation messages, and any exception it
    ''' rethrows, such as one from a non-numeric quantity, is shown here.
    ''' </summary>
    Private Sub MitAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MitAceptar.Click
        Try
            Guardar()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
    ''' <summary>
    ''' Formats a quantity for display. When the handling and inbound units match, it returns the
    ''' number followed by the handling description. Otherwise it splits the quantity into whole
    ''' packs and leftover units: with UomPackingEachValue 12, a quantity of 27 gives Floor(27 / 12)
    ''' = 2 packs and Remainder 3, so the text is a line feed, "2" and the packing description, then
    ''' a line feed, "3" and the handling description. A remainder of 0 leaves out the second line.
    ''' UomPackingEachValue must not be 0, since Decimal.Divide throws DivideByZeroException.
    ''' </summary>
    Private Function GetFormatQty(ByVal Cantidad As Decimal)
        Dim cantidadFormateada As String = String.Empty
        If UomHandlingId = UomInboundId Then
            cantidadFormateada = CStr(Cantidad) + " " + UomHandlingDescription
            Return cantidadFormateada
        End If
        Dim QtyEmbalajeDecimal As Decimal = Math.Floor(CDbl(Decimal.Divide(Cantidad, UomPackingEachValue)))
        Dim QtyunidadDecimal As Decimal = Decimal.Remainder(Cantidad, UomPackingEachValue)
        cantidadFormateada = vbLf & QtyEmbalajeDecimal & " " & UomPackingDescription.Trim
        If QtyunidadDecimal > 0 Then
            cantidadFormateada = cantidadFormateada & vbLf & QtyunidadDecimal & " " & UomHandlingDescription
        End If
        Return cantidadFormateada
    End Function

    ''' <summary>
    ''' Enter clears the item fields before the search, so no values from the previous item remain.
    ''' </summary>
    Private Sub TxtCodigo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                ClearForm()
                SearchCodigo()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Adds seven ComboBoxControl fields, named Codigo_0 to Codigo_6 with a matching label, to
    ''' PnlDetail, passing each one through LoadDataControls before it is placed. All are docked to
    ''' the top, so docking, not the Location set here, decides where they end up.
    ''' </summary>
    Private Sub LoadControlsVariables()
        Try
            Dim cmb As ComboBoxControl = Nothing
            For I = 0 To 6
                cmb = New ComboBoxControl
                cmb.Nombre = "Codigo_" & I
                cmb.Label.Text = cmb.Nombre & ":"
                cmb.Dock = DockStyle.Top
                LoadDataControls(cmb)
                cmb.Location = New System.Drawing.Point(0, 163 + numPosicionYDefecto)
                PnlDetail.Controls.Add(cmb)
            Next

        Catch ex As Exception
            Throw ex

        End Try
    End Sub


    Public Sub LoadDataControls(ByVal CmbLista As ComboBoxControl)
        Try

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Shows a wait cursor and starts a fresh, empty SerialNumbers list; the Finally restores the
    ''' cursor even on error.
    ''' </summary>
    Private Sub SearchCodigo()
        Try

            Windows.Forms.Cursor.Current = Cursors.WaitCursor
            Dim strSeparadorPipe As String = "|"
            Dim strSeparadorComma As String = ","
            Dim strSeparadorFecha As String = "~"
            SerialNumbers = New List(Of String)
        Catch ex As Exception
            Windows.Forms.Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        Finally
            Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Sets up one attribute field: writes its label, binds the combo to the values of list
    ''' FieldListId and picks the first selection. The list is fetched from the service only the
    ''' first time its id is seen and is served from AttrubuteLists after that. FieldListId must
    ''' have a value, since .Value throws InvalidOperationException on an empty Nullable. A set
    ''' ValorEtiqueta wins over ValorPorDefecto, and with neither the combo keeps whatever selection
    ''' binding gave it. The combo is disabled when SoloLectura equals Yes, and the field is always
    ''' made visible.
    ''' </summary>
    Private Sub InitializeField(ByRef LblField As Label, ByRef CmbField As ComboBoxControl, ByVal FieldLabel As String, ByVal FieldListId As Nullable(Of Long))
        LblField.Text = FieldLabel

        If Not (AttrubuteLists.ContainsKey(FieldListId.Value)) Then
            ' The entry is stored under the boxed Nullable, which boxes to the same Long as
            ' FieldListId.Value, so the lookup on the next line finds it.
            AttrubuteLists(FieldListId) = _Definitions.ServiceMobile.TmtItemlistValuesGetByList(FieldListId.Value)
        End If

        Dim attrList() As BrireRa.TmtItemlistValuesVOSDO = AttrubuteLists(FieldListId.Value)

        CmbField.Combobox.DataSource = attrList.ToArray
        CmbField.Combobox.DisplayMember = "IlvDescription"
        CmbField.Combobox.ValueMember = "IlvId"

        If CmbField.ValorEtiqueta <> Nothing Then
            CmbField.Combobox.SelectedValue = CmbField.ValorEtiqueta
        Else
            If CmbField.ValorPorDefecto <> Nothing Then
                CmbField.Combobox.SelectedValue = CmbField.ValorPorDefecto
            End If
        End If

        If CmbField.SoloLectura = Yes Then
            CmbField.Combobox.Enabled = False
        End If
        CmbField.Visible = True
    End Sub

    ''' <summary>
    ''' boolValidandoFechas stays raised while the confirmation box is open, so the focus lost to
    ''' the message box does not run the date checks; the Finally lowers it whether or not the user
    ''' leaves.
    ''' </summary>
    Private Sub MitAtras_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MitAtras.Click

        Try
            boolValidandoFechas = True
            If MessageBox.Show("Esta seguro que desea SALIR", My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                BackForm_Action(True)

            End If
        Catch ex As Exception

            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)

        Finally
            boolValidandoFechas = False
        End Try


    End Sub

    Private Sub MitEliminar_Click(ByVal sender As Object, ByVal e As System.EventArgs)


    End Sub


    Private Sub MitFinalizarTarea_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Try


        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        Finally
            boolValidandoFechas = False
        End Try
    End Sub
    Private Sub MitMainMenu_Popup(ByVal sender As Object, ByVal e As System.EventArgs)


    End Sub
    ''' <summary>
    ''' Clears dsConsulta, then copies every row of the order's materiales table into it column by
    ''' column, by index. It relies on Initialize having set InboundOrder and built both schemas in
    ''' the same order. On any error the message goes only to the debug output and the copy stops at
    ''' the failing row.
    ''' </summary>
    Private Sub InboundOrderCreateDetailFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try

            dsConsulta.materiales.Clear()
            Dim dr As DataRow = Nothing
            For i = 0 To Me.InboundOrder.dsDetalle.materiales.Count - 1
                dr = dsConsulta.materiales.NewmaterialesRow
                For j = 0 To Me.InboundOrder.dsDetalle.materiales.Columns.Count - 1
                    dr(j) = Me.InboundOrder.dsDetalle.materiales(i)(j)

                Next
                dsConsulta.materiales.AddmaterialesRow(dr)


            Next


        Catch ex As Exception
            Debug.WriteLine(ex.Message)

        End Try


    End Sub

    Private Sub LoadListView()

    End Sub
    ''' <summary>
    ''' Validates the entry, then merges it into dsConsulta or appends a new row, refreshes the
    ''' caller's ListView and copies dsConsulta back into the order. Checks run in a fixed order,
    ''' and the first failure shows an alert, focuses the offending box and exits: LPN present, lot
    ''' when its panel is visible, a quality state chosen, then each visible date.
    ''' boolValidandoFechas is raised for the whole run so focus moves and message boxes do not
    ''' start the LostFocus checks; Exit Sub still passes through the Finally, which lowers it and
    ''' restores the cursor.
    ''' </summary>
    Private Sub Guardar()

        Dim dr() As DataRow
        Dim fechaIngresoCadUno As Date = Nothing
        Dim anoFechaCadUno As Int32 = Nothing
        Dim mesFechaCadUno As Int32 = Nothing
        Dim diaFechaCadUno As Int32 = Nothing
        Dim anoFechaDos As Int32 = Nothing
        Dim mesFechaDos As Int32 = Nothing
        Dim diaFechaDos As Int32 = Nothing
        Dim cantidad As Decimal = 0
        Dim fechaValor As String = String.Empty
        Dim cmbMaterial As LanveTec.ComboBoxControl = Nothing
        Dim fechaVencimiento As Date = Nothing
        Dim cantidadSum As Decimal = Nothing
        Dim drr As DataRow = Nothing

        Try

            Windows.Forms.Cursor.Current = Cursors.WaitCursor
            boolValidandoFechas = True

            If String.IsNullOrEmpty(txtLpn.Text) Then
                MessageBox.Show("Es necesario ingresar el Lpn", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)

                txtLpn.Focus()
                Exit Sub
            End If
            If PnlLote.Visible Then
                If String.IsNullOrEmpty(TxtLote.Text) Then
                    MessageBox.Show("Es necesario ingresar el lote", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)

                    TxtLote.Focus()
                    Exit Sub
                End If
            End If
            If CmbQualityStates.SelectedIndex < 0 Then
                MessageBox.Show("Es necesario seleccionar el estado de calidad", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)

                CmbQualityStates.Focus()
                Exit Sub
            End If
            ' Fabrication date checks, made only when the item needs the date: non-empty, three
            ' slash-separated numeric parts, a valid date per Util.ValidarFecha, and not later
            ' than today.
            If PnlFabricacion.Visible Then
                If String.IsNullOrEmpty(TxtFechaFabricacion.Text) Then
                    MessageBox.Show("Es necesario ingresar la fecha de fabricación", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)

                    TxtFechaFabricacion.Focus()
                    Exit Sub
                End If


                ' Split("/") must yield three parts; text like "12/05" is refused as invalid.
                If TxtFechaFabricacion.Text.Split("/").Length < 3 OrElse Not (IsNumeric(TxtFechaFabricacion.Text.Split("/")(0))) Then
                    MessageBox.Show("Es necesario ingresar una fecha de fabricación valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)

                    TxtFechaFabricacion.Focus()
                    Exit Sub
                End If
                If Not (IsNumeric(TxtFechaFabricacion.Text.Split("/")(1))) Then
                    MessageBox.Show("Es necesario ingresar una fecha de fabricación valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)

                    TxtFechaFabricacion.Focus()
                    Exit Sub
                End If
                If Not (IsNumeric(TxtFechaFabricacion.Text.Split("/")(2))) Then
                    MessageBox.Show("Es necesario ingresar una fecha de fabricación valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)

                    TxtFechaFabricacion.Focus()
                    Exit Sub
                End If
                ' The parts are read in order into mesFechaCadUno, diaFechaCadUno and
                ' anoFechaCadUno and passed to Util.ValidarFecha in that order; only after that
                ' check passes is the text converted with the dd/MM/yyyy pattern.
                mesFechaCadUno = CType(TxtFechaFabricacion.Text.Split("/")(0), Integer)
                diaFechaCadUno = CType(TxtFechaFabricacion.Text.Split("/")(1), Integer)
                anoFechaCadUno = CType(TxtFechaFabricacion.Text.Split("/")(2), Integer)
                If Util.ValidarFecha(mesFechaCadUno, diaFechaCadUno, anoFechaCadUno) Then
                    fechaIngresoCadUno = Util.CTypeDate(TxtFechaFabricacion.Text, "dd/MM/yyyy")
                Else
                    MessageBox.Show("Es necesario ingresar una fecha de fabricación valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)

                    TxtFechaFabricacion.Focus()
                    Exit Sub
                End If

                ' Both sides are built as year/month/day text and converted with CDate, so only
                ' calendar days are compared and the time of day is dropped; today itself is
                ' accepted.
                If CDate(anoFechaCadUno.ToString + "/" + diaFechaCadUno.ToString + "/" + mesFechaCadUno.ToString) > CDate(DateTime.Now.ToString("yyyy/MM/dd")) Then
                    MessageBox.Show("La fecha de fabricación no puede ser mayor a la fecha actual", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)

                    TxtFechaFabricacion.Focus()
                    Exit Sub
                End If
            End If
            ' Expiry date checks mirror the fabrication ones, except that no comparison with today
            ' is made, so a past expiry date is accepted.
            If PnlVencimiento.Visible Then
                If String.IsNullOrEmpty(TxtFechaVencimiento.Text) Then
                    MessageBox.Show("Es necesario ingresar la fecha de vencimiento", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)

                    TxtFechaVencimiento.Focus()
                    Exit Sub
                End If
                If TxtFechaVencimiento.Text.Split("/").Length < 3 OrElse Not (IsNumeric(TxtFechaVencimiento.Text.Split("/")(0))) Then
                    MessageBox.Show("Es necesario ingresar una fecha de vencimiento valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)

                    TxtFechaVencimiento.Focus()
                    Exit Sub
                End If
                If Not (IsNumeric(TxtFechaVencimiento.Text.Split("/")(1))) Then
                    MessageBox.Show("Es necesario ingresar una fecha de vencimiento valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)

                    TxtFechaVencimiento.Focus()
                    Exit Sub
                End If
                If Not (IsNumeric(TxtFechaVencimiento.Text.Split("/")(2))) Then
                    MessageBox.Show("Es necesario ingresar una fecha de vencimiento valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)

                    TxtFechaVencimiento.Focus()
                    Exit Sub
                End If
                mesFechaDos = CType(TxtFechaVencimiento.Text.Split("/")(0), Integer)
                diaFechaDos = CType(TxtFechaVencimiento.Text.Split("/")(1), Integer)
                anoFechaDos = CType(TxtFechaVencimiento.Text.Split("/")(2), Integer)
                If Util.ValidarFecha(mesFechaDos, diaFechaDos, anoFechaDos) Then
                    fechaVencimiento = Util.CTypeDate(TxtFechaVencimiento.Text, "dd/MM/yyyy")
                Else
                    MessageBox.Show("Es necesario ingresar una fecha de vencimiento valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)

                    TxtFechaVencimiento.Focus()
                    Exit Sub
                End If
            End If

            ' Implicit conversion from text, which compiles only under Option Strict Off; empty or
            ' non-numeric text throws InvalidCastException, which the Catch rethrows to the caller
            ' before any row changes.
            cantidad = txtCantidad.Text
            ' Merge key for an existing line: LPN code, item from the last Sku lookup, quality
            ' state, lot text (a missing lot counts as empty), and both dates, compared as dates,
            ' or absent when their panel is hidden. Apostrophes are doubled so a value containing '
            ' cannot end the quoted literal in the Select filter.
            Dim filtroFab As String = If(PnlFabricacion.Visible, "IolCreatedDate = #" & Util.CTypeDate(TxtFechaFabricacion.Text, "dd/MM/yyyy").ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "#", "IolCreatedDate IS NULL")
            Dim filtroVen As String = If(PnlVencimiento.Visible, "IolExpiryDate = #" & Util.CTypeDate(TxtFechaVencimiento.Text, "dd/MM/yyyy").ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "#", "IolExpiryDate IS NULL")
            ' IolQaStateId is numeric, so SelectedValue is joined into the filter without quotes.
            dr = dsConsulta.materiales.Select("IolLpnCode = '" & txtLpn.Text.Trim.Replace("'", "''") & "' and maiid = " & _Definitions.VmtItemsVo5(0).MaiId & " and IolQaStateId = " & CmbQualityStates.SelectedValue & " and ISNULL(IolLot, '') = '" & TxtLote.Text.Trim.Replace("'", "''") & "' and " & filtroFab & " and " & filtroVen, "")
            ' Example: saving 3 and then 2 units of the same item with the same LPN, state, lot
            ' and dates finds the first row on the second save, leaving one row with IolQty 5
            ' instead of two rows.
            If dr.Length > 0 Then
                ' The matched row is edited in place through the late-bound indexer, so the whole
                ' ListView is rebuilt from dsConsulta to show the new total, with one item per row
                ' and one subitem per column in table order.
                dr(0)("IolQty") += cantidad
                _lvDetalle.Items.Clear()
                Dim lvi As New ListViewItem
                For i = 0 To dsConsulta.materiales.Count - 1
                    lvi = New ListViewItem
                    For j = 0 To dsConsulta.materiales.Columns.Count - 1
                        lvi.SubItems.Add(dsConsulta.materiales(i)(j).ToString)

                    Next
                    _lvDetalle.Items.Add(lvi)
                Next

            Else


                ' New row: IolId is not set here and stays DBNull. Fields whose panel is hidden
                ' are also left DBNull, which is what the IS NULL and ISNULL terms of the merge
                ' filter match on the next save.
                drr = dsConsulta.materiales.NewmaterialesRow
                drr("MaiId") = _Definitions.VmtItemsVo5(0).MaiId
                drr("MaiSku") = _Definitions.VmtItemsVo5(0).MaiSku
                drr("MaiDescription") = TxtDescripcion.Text
                drr("IolQaStateId") = CmbQualityStates.SelectedValue
                drr("qstName") = CmbQualityStates.Text
                If PnlLote.Visible Then
                    drr("IolLot") = TxtLote.Text
                End If
                If PnlFabricacion.Visible Then
                    drr("IolCreatedDate") = Util.CTypeDate(TxtFechaFabricacion.Text, "dd/MM/yyyy")
                End If
                If PnlVencimiento.Visible Then
                    drr("IolExpiryDate") = Util.CTypeDate(TxtFechaVencimiento.Text, "dd/MM/yyyy")
                End If
                drr("IolQty") = cantidad
                drr("IolLpnCode") = txtLpn.Text.Trim
                dsConsulta.materiales.AddmaterialesRow(drr)

                ' Only the new row is appended to the ListView, so its existing items are kept.
                Dim lvi As New ListViewItem
                lvi = New ListViewItem
                For i = 0 To dsConsulta.materiales.Columns.Count - 1
                    lvi.SubItems.Add(drr(i).ToString)
                Next
                _lvDetalle.Items.Add(lvi)


            End If

            ' The order's table is emptied and refilled from dsConsulta by column index after
            ' every save, so the InboundOrder holds the same rows as dsConsulta.
            Me.InboundOrder.dsDetalle.materiales.Clear()

            For i = 0 To dsConsulta.materiales.Count - 1
                drr = Me.InboundOrder.dsDetalle.materiales.NewmaterialesRow
                For j = 0 To dsConsulta.materiales.Columns.Count - 1
                    drr(j) = dsConsulta.materiales(i)(j)

                Next
                Me.InboundOrder.dsDetalle.materiales.AddmaterialesRow(drr)

            Next


            ' txtLpn is kept and focus returns to txtSku, ready for the next item in the same LPN.
            ClearForm()
            txtSku.Focus()
        Catch ex As Exception
            Throw ex

        Finally
            boolValidandoFechas = False
            Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Enter in the quantity box saves, ending the keyboard flow txtLpn, txtSku, lot, dates,
    ''' quantity.
    ''' </summary>
    Private Sub txtCantidad_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCantidad.KeyPress
        Try
            If e.KeyChar = vbCr Then
                Guardar()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub txtCantidad_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCantidad.KeyUp

    End Sub

    ''' <summary>
    ''' On Enter, asks sp_batch_info for the batch's dates, using owner, depot, ItemId from the last
    ''' Sku lookup, the lot text and the user. The reply is split on ';', and the first part goes to
    ''' the fabrication box and the second to the expiry box, even when their panels are hidden.
    ''' Focus then moves to the first visible date box; if neither is visible it stays put. Any
    ''' exception, including a reply with fewer than two parts, is shown in the error box.
    ''' </summary>
    Private Sub TxtLote_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtLote.KeyPress
        Try

            If e.KeyChar = vbCr Then
                Dim fechas() As String = _Definitions.ServiceMobile.sp_batch_info(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, Me.ItemId, TxtLote.Text, _Definitions.ctx.TscUser.UsrName).Split(";")
                If Not (fechas(0) Is Nothing) Then
                    TxtFechaFabricacion.Text = fechas(0)
                End If
                If Not (fechas(1) Is Nothing) Then
                    TxtFechaVencimiento.Text = fechas(1)
                End If
                If PnlFabricacion.Visible Then
                    TxtFechaFabricacion.Focus()
                ElseIf PnlVencimiento.Visible Then
                    TxtFechaVencimiento.Focus()
                End If

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
    ''' <summary>
    ''' Checks the fabrication date when the box loses focus, but only while boolValidandoFechas is
    ''' down, the panel is visible and the text is non-empty. The parts are read into numDia, numMes
    ''' and numAnio in that order, with a missing year left at 0, and the same validity and
    ''' not-after-today rules as Guardar apply. The flag is raised around each message box and
    ''' refocus so the focus change they cause does not re-enter this check. Parse errors land in
    ''' the outer Catch, which shows the invalid-date alert.
    ''' </summary>
    Private Sub TxtFechaFabricacion_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFechaFabricacion.LostFocus

        Try
            If Not (boolValidandoFechas) Then
                If PnlFabricacion.Visible Then
                    If Not (String.IsNullOrEmpty(TxtFechaFabricacion.Text)) Then
                        numDia = 0
                        numMes = 0
                        numAnio = 0
                        If TxtFechaFabricacion.Text.Split("/").Length > 0 Then
                            If TxtFechaFabricacion.Text.Split("/")(0) IsNot Nothing Then
                                If Not (String.IsNullOrEmpty(TxtFechaFabricacion.Text.Split("/")(0))) Then
                                    numDia = CType(TxtFechaFabricacion.Text.Split("/")(0), Integer)
                                End If
                            End If
                            ' With text such as "12", Split gives one part, so index 1 throws
                            ' IndexOutOfRangeException and the outer Catch reports an invalid
                            ' date.
                            If TxtFechaFabricacion.Text.Split("/")(1) IsNot Nothing Then
                                If Not (String.IsNullOrEmpty(TxtFechaFabricacion.Text.Split("/")(1))) Then
                                    numMes = CType(TxtFechaFabricacion.Text.Split("/")(1), Integer)
                                End If
                            End If
                            If TxtFechaFabricacion.Text.Split("/").Length > 2 Then
                                If Not (String.IsNullOrEmpty(TxtFechaFabricacion.Text.Split("/")(2))) Then
                                    If TxtFechaFabricacion.Text.Split("/")(2) IsNot Nothing Then
                                        numAnio = CType(TxtFechaFabricacion.Text.Split("/")(2), Integer)
                                    End If
                                End If
                            End If

                            Try
                                boolValidandoFechas = True

                                If Not (Util.ValidarFecha(numDia, numMes, numAnio)) Then
                                    MessageBox.Show("Es necesario ingresar una fecha de fabricación valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                                    TxtFechaFabricacion.Focus()
                                    Exit Sub
                                End If
                                If CDate(numAnio.ToString + "/" + numMes.ToString + "/" + numDia.ToString) > CDate(DateTime.Now.ToString("yyyy/MM/dd")) Then
                                    MessageBox.Show("La fecha de fabricación no puede ser mayor a la fecha actual", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)

                                    TxtFechaFabricacion.Focus()
                                    Exit Sub
                                End If

                            Catch ex As Exception
                                Throw ex
                            Finally
                                boolValidandoFechas = False
                            End Try
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            boolValidandoFechas = True
            MessageBox.Show("Es necesario ingresar una fecha de fabricación valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            TxtFechaFabricacion.Focus()
            boolValidandoFechas = False
        End Try
    End Sub

    ''' <summary>
    ''' Enter moves from the fabrication date to the expiry date.
    ''' </summary>
    Private Sub TxtFechaFabricacion_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtFechaFabricacion.KeyPress
        If e.KeyChar = vbCr Then
            TxtFechaVencimiento.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Inserts the slashes of the dd/MM/yyyy mask while typing: when the text reaches 2 or 5
    ''' characters without ending in "/", one is appended and the caret moved to the end, so typing
    ''' 1 then 2 gives "12/". Back, Left and Right are ignored, so deleting a slash does not put it
    ''' straight back. At lengths 2, 5 and 10 the parts typed so far are parsed. The flag stays
    ''' raised throughout, so the alert and refocus do not also run the LostFocus check.
    ''' </summary>
    Private Sub TxtFechaFabricacion_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtFechaFabricacion.KeyUp
        Try
            boolValidandoFechas = True

            If e.KeyCode <> Keys.Back And e.KeyCode <> Keys.Left And e.KeyCode <> Keys.Right Then
                If TxtFechaFabricacion.Text.Length = 2 Or TxtFechaFabricacion.Text.Length = 5 Or TxtFechaFabricacion.Text.Length = 10 Then
                    If (TxtFechaFabricacion.Text.Length = 2 Or TxtFechaFabricacion.Text.Length = 5) And Not TxtFechaFabricacion.Text.EndsWith("/") Then
                        TxtFechaFabricacion.Text = TxtFechaFabricacion.Text + "/"
                        TxtFechaFabricacion.Select(TxtFechaFabricacion.Text.Length, 0)
                    End If
                    Dim fechaIngreso As Date = Nothing
                    numDia = 0
                    numMes = 0
                    numAnio = 0

                    If TxtFechaFabricacion.Text.Split("/").Length > 0 Then
                        If TxtFechaFabricacion.Text.Split("/")(0) IsNot Nothing Then
                            If Not (String.IsNullOrEmpty(TxtFechaFabricacion.Text.Split("/")(0))) Then
                                numDia = CType(TxtFechaFabricacion.Text.Split("/")(0), Integer)
                            End If
                        End If
                        If TxtFechaFabricacion.Text.Split("/")(1) IsNot Nothing Then
                            If Not (String.IsNullOrEmpty(TxtFechaFabricacion.Text.Split("/")(1))) Then
                                numMes = CType(TxtFechaFabricacion.Text.Split("/")(1), Integer)
                            End If
                        End If
                        If TxtFechaFabricacion.Text.Split("/").Length > 2 Then
                            If Not (String.IsNullOrEmpty(TxtFechaFabricacion.Text.Split("/")(2))) Then
                                If TxtFechaFabricacion.Text.Split("/")(2) IsNot Nothing Then
                                    numAnio = CType(TxtFechaFabricacion.Text.Split("/")(2), Integer)
                                End If
                            End If
                        End If

                        ' A partly typed date leaves at least one part at 0, so no alert appears
                        ' until day, month and year are all filled in.
                        If Not (numDia = 0) And Not (numMes = 0) And Not (numAnio = 0) Then
                            If Not (Util.ValidarFecha(numDia, numMes, numAnio)) Then
                                MessageBox.Show("Es necesario ingresar una fecha de fabricación valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                                TxtFechaFabricacion.Focus()
                                Exit Sub
                            End If

                            If CDate(numAnio.ToString + "/" + numMes.ToString + "/" + numDia.ToString) > CDate(DateTime.Now.ToString("yyyy/MM/dd")) Then
                                MessageBox.Show("La fecha de fabricación no puede ser mayor a la fecha actual", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)

                                TxtFechaFabricacion.Focus()
                                Exit Sub
                            End If
                        End If
                    End If

                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Es necesario ingresar una fecha de fabricación valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            TxtFechaFabricacion.Focus()

        Finally
            boolValidandoFechas = False

        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the fabrication LostFocus check, but only validity is checked, with no
    ''' comparison to today.
    ''' </summary>
    Private Sub TxtFechaVencimiento_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFechaVencimiento.LostFocus

        Try
            If Not (boolValidandoFechas) Then
                If PnlVencimiento.Visible Then
                    If Not (String.IsNullOrEmpty(TxtFechaVencimiento.Text)) Then
                        numDia = 0
                        numMes = 0
                        numAnio = 0
                        If TxtFechaVencimiento.Text.Split("/").Length > 0 Then
                            If TxtFechaVencimiento.Text.Split("/")(0) IsNot Nothing Then
                                If Not (String.IsNullOrEmpty(TxtFechaVencimiento.Text.Split("/")(0))) Then
                                    numDia = CType(TxtFechaVencimiento.Text.Split("/")(0), Integer)
                                End If
                            End If
                            If TxtFechaVencimiento.Text.Split("/")(1) IsNot Nothing Then
                                If Not (String.IsNullOrEmpty(TxtFechaVencimiento.Text.Split("/")(1))) Then
                                    numMes = CType(TxtFechaVencimiento.Text.Split("/")(1), Integer)
                                End If
                            End If
                            If TxtFechaVencimiento.Text.Split("/").Length > 2 Then
                                If Not (String.IsNullOrEmpty(TxtFechaVencimiento.Text.Split("/")(2))) Then
                                    If TxtFechaVencimiento.Text.Split("/")(2) IsNot Nothing Then
                                        numAnio = CType(TxtFechaVencimiento.Text.Split("/")(2), Integer)
                                    End If
                                End If
                            End If
                            Try
                                boolValidandoFechas = True
                                If Not (Util.ValidarFecha(numDia, numMes, numAnio)) Then
                                    MessageBox.Show("Es necesario ingresar una fecha de vencimiento valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                                    TxtFechaVencimiento.Focus()
                                    Exit Sub
                                End If

                            Catch ex As Exception
                                Throw ex
                            Finally
                                boolValidandoFechas = False
                            End Try
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            boolValidandoFechas = True
            MessageBox.Show("Es necesario ingresar una fecha de vencimiento valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            TxtFechaVencimiento.Focus()
            boolValidandoFechas = False
        End Try
    End Sub

    ''' <summary>
    ''' Enter moves from the expiry date to the quantity.
    ''' </summary>
    Private Sub TxtFechaVencimiento_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtFechaVencimiento.KeyPress
        If e.KeyChar = vbCr Then
            txtCantidad.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Scratch values shared by the four date handlers; each handler zeroes them before parsing, so
    ''' nothing carries over between events.
    ''' </summary>
    Private numDia As Integer = 0
    Private numMes As Integer = 0
    Private numAnio As Integer = 0
    ''' <summary>
    ''' Guard set by Initialize, Guardar, MitAtras_Click and the date handlers: while it is True,
    ''' both LostFocus checks do nothing. Each setter lowers it in a Finally or right after its
    ''' message, since a flag left True would quietly turn off the LostFocus checks.
    ''' </summary>
    Private boolValidandoFechas As Boolean = False
    ''' <summary>
    ''' Same slash mask and completion check as TxtFechaFabricacion_KeyUp, validating only that the
    ''' finished expiry date is a real date.
    ''' </summary>
    Private Sub TxtFechaVencimiento_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtFechaVencimiento.KeyUp
        Try
            boolValidandoFechas = True
            If e.KeyCode <> Keys.Back And e.KeyCode <> Keys.Left And e.KeyCode <> Keys.Right Then
                If TxtFechaVencimiento.Text.Length = 2 Or TxtFechaVencimiento.Text.Length = 5 Or TxtFechaVencimiento.Text.Length = 10 Then
                    If (TxtFechaVencimiento.Text.Length = 2 Or TxtFechaVencimiento.Text.Length = 5) And Not TxtFechaVencimiento.Text.EndsWith("/") Then
                        TxtFechaVencimiento.Text = TxtFechaVencimiento.Text + "/"
                        TxtFechaVencimiento.Select(TxtFechaVencimiento.Text.Length, 0)
                    End If

                    numDia = 0
                    numMes = 0
                    numAnio = 0
                    If TxtFechaVencimiento.Text.Split("/").Length > 0 Then
                        If TxtFechaVencimiento.Text.Split("/")(0) IsNot Nothing Then
                            If Not (String.IsNullOrEmpty(TxtFechaVencimiento.Text.Split("/")(0))) Then
                                numDia = CType(TxtFechaVencimiento.Text.Split("/")(0), Integer)

                            End If
                        End If
                        If TxtFechaVencimiento.Text.Split("/")(1) IsNot Nothing Then
                            If Not (String.IsNullOrEmpty(TxtFechaVencimiento.Text.Split("/")(1))) Then
                                numMes = CType(TxtFechaVencimiento.Text.Split("/")(1), Integer)
                            End If
                        End If
                        If TxtFechaVencimiento.Text.Split("/").Length > 2 Then
                            If Not (String.IsNullOrEmpty(TxtFechaVencimiento.Text.Split("/")(2))) Then
                                If TxtFechaVencimiento.Text.Split("/")(2) IsNot Nothing Then
                                    numAnio = CType(TxtFechaVencimiento.Text.Split("/")(2), Integer)
                                End If
                            End If
                        End If
                        If Not (numDia = 0) And Not (numMes = 0) And Not (numAnio = 0) Then
                            If Not (Util.ValidarFecha(numDia, numMes, numAnio)) Then
                                MessageBox.Show("Es necesario ingresar una fecha de vencimiento valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                                TxtFechaVencimiento.Focus()
                                Exit Sub
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Es necesario ingresar una fecha de vencimiento valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            TxtFechaVencimiento.Focus()

        Finally
            boolValidandoFechas = False

        End Try


    End Sub

    ''' <summary>
    ''' On Enter, looks up the typed Sku for the current owner and stores the result array in
    ''' _Definitions.VmtItemsVo5, which Guardar later reads for MaiId and MaiSku. A found item shows
    ''' the header, quantity and state panels and copies its Sku, id, description and handling unit
    ''' code into the form. Each of the lot, fabrication and expiry panels is shown only when its
    ''' matching Mai flag is "Y". An empty box or an unknown Sku shows a message and refocuses
    ''' txtSku.
    ''' </summary>
    Private Sub txtSku_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSku.KeyPress
        Try

            Windows.Forms.Cursor.Current = Cursors.WaitCursor

            If e.KeyChar = vbCr Then
                If Not (String.IsNullOrEmpty(txtSku.Text)) Then
                    Sku = txtSku.Text
                    ' The box is cleared at once; after a successful lookup the Sku stays visible
                    ' through lblSku.
                    txtSku.Text = String.Empty

                    _Definitions.VmtItemsVo5 = _Definitions.ServiceMobile.findVmtItemsVo5CriteriaByCode(Sku, _Definitions.ctx.TmtOwner.OwnId, Nothing, Nothing)
                    If _Definitions.VmtItemsVo5 IsNot Nothing Then
                        pnlEncabezado.Visible = True
                        pnlCantidad.Visible = True
                        pnlEstado.Visible = True
                        Sku = _Definitions.VmtItemsVo5(0).MaiSku
                        ItemId = _Definitions.VmtItemsVo5(0).MaiId
                        lblSku.Text = _Definitions.VmtItemsVo5(0).MaiSku
                        TxtDescripcion.Text = _Definitions.VmtItemsVo5(0).MaiDescription
                        lblUom.Text = _Definitions.VmtItemsVo5(0).UomHandlingCode
                        TxtFechaFabricacion.Text = String.Empty
                        If _Definitions.VmtItemsVo5(0).MaiCreatedDate = "Y" Then
                            PnlFabricacion.Visible = True
                            ' Each visible panel takes focus in turn, so the last one wins: with
                            ' all three flags "Y", focus ends on TxtLote, and with only the expiry
                            ' flag it ends on TxtFechaVencimiento. With none, the quantity box
                            ' gets focus below.
                            TxtFechaFabricacion.Focus()
                        Else
                            PnlFabricacion.Visible = False
                        End If
                        TxtFechaVencimiento.Text = String.Empty
                        If _Definitions.VmtItemsVo5(0).MaiExpiryDate = "Y" Then
                            PnlVencimiento.Visible = True
                            TxtFechaVencimiento.Focus()
                        Else
                            PnlVencimiento.Visible = False
                        End If
                        TxtLote.Text = String.Empty
                        If _Definitions.VmtItemsVo5(0).MaiLot = "Y" Then
                            PnlLote.Visible = True
                            TxtLote.Focus()
                        Else
                            PnlLote.Visible = False
                        End If
                        txtCantidad.Text = String.Empty
                        If PnlLote.Visible = False And PnlVencimiento.Visible = False And PnlFabricacion.Visible = False Then
                            txtCantidad.Focus()
                        End If
                        ' Preselects the item's default quality state by its QstId.
                        CmbQualityStates.SelectedValue = _Definitions.VmtItemsVo5(0).MaiQaStateDefault
                    Else
                        pnlEncabezado.Visible = False
                        MessageBox.Show("El Sku ingresado no existe")
                        txtSku.Focus()
                    End If
                Else
                    MessageBox.Show("Es necesario ingresar un Sku")
                    txtSku.Focus()
                End If

            End If
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
            Windows.Forms.Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

        Finally
            Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Clears and refocuses the LPN box.
    ''' </summary>
    Private Sub BtnLpnClear_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnLpnClear.Click
        Try
            ClearLpn()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub ClearLpn()
        txtLpn.Text = ""
        txtLpn.Focus()
    End Sub

    ''' <summary>
    ''' Enter on a non-blank LPN moves on to the Sku; a blank one keeps the focus.
    ''' </summary>
    Private Sub txtLpn_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLpn.KeyUp
        Try
            If e.KeyCode = Keys.Enter Then
                If Not (txtLpn.Text.Trim = "") Then
                    txtSku.Focus()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Fills txtLpn with the next LPN code the service issues for the current owner and depot, then
    ''' moves to the Sku box.
    ''' </summary>
    Private Sub btnCrearSecuenciaLPN_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCrearSecuenciaLPN.Click
        Try
            Windows.Forms.Cursor.Current = Cursors.WaitCursor
            txtLpn.Text = DalvodexAMService.getLpnNextCode(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId)
            txtSku.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Clears the Sku box and every item field, leaving the LPN in place.
    ''' </summary>
    Private Sub BtnCodigoClear_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCodigoClear.Click
        Try
            ClearCodigo()
            ClearForm()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub ClearCodigo()
        txtSku.Text = ""
        txtSku.Focus()
    End Sub
End Class
