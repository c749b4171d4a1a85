' Creates a new inbound order or edits an existing one on a mobile form, covering the header
' fields and a grid of detail lines. Initialize must run before the form is shown: it picks the
' order, gives the order's detail table and the local display copy dsConsulta the same column
' schema, loads inbound types into the combo, and fills the header. On Load, edit mode fetches the
' existing lines into the order's table; Load then copies every row into dsConsulta and rebuilds
' ListView1 from it. Adding lines goes through a shared child form after the header is copied into
' _InboundOrder, and deleting removes the selected row from both the table and the list. Saving
' turns every detail row into one delimited string and sends it with the header to
' createInboundOrder. A BackgroundWorker separately fetches pages of LPN items and draws them as
' panels in PnlDetail.
Imports System.ComponentModel
Imports LanveTec

Public Class InboundOrderCreateFrm

#Region "Variables Generales"

    Private DalvodexAMService As New BrireRa.DalvodexAMService
    Private RegulatoryDao As RegulatoryDao = New RegulatoryDao()
    ''' <summary>
    ''' Holds every panel built by AddLPN and AddRef, keyed by the CountPanel value taken when the
    ''' panel was built. RefreshLpnItemList clears it but never resets CountPanel, so keys keep
    ''' rising and Hashtable.Add never meets a duplicate key.
    ''' </summary>
    Private HPanels As Hashtable = New Hashtable()
    Private CountPanel As Integer = 0
    Private numPosicionYDefecto As Integer = 21
    Private CodeLpn As String
    ''' <summary>
    ''' Caches item-list values per list id, so InitializeField calls the service at most once for
    ''' each id during the life of the form.
    ''' </summary>
    Private AttrubuteLists As Hashtable = New Hashtable()
    Private ItemId As Long = 0
    Private InOrderId As Long = 0
    ''' <summary>
    ''' Paging bounds for LPN items: a page start never goes below FetchStart (0), and each request
    ''' asks for FetchSize (5) rows.
    ''' </summary>
    Private Const FetchStart As Integer = 0
    Private Const FetchSize As Integer = 5
    ''' <summary>
    ''' Written by mBW_DoWork on the worker thread and read by the paging buttons on the UI thread,
    ''' so it holds the start index of the page shown last.
    ''' </summary>
    Private CurrentIndex As Integer
    ''' <summary>
    ''' Compared against ComboBoxControl.SoloLectura in InitializeField; only this exact value makes
    ''' a combo read-only.
    ''' </summary>
    Private Const Yes As String = "Y"
    Private Const No As String = "N"
    ''' <summary>
    ''' Parent form passed to Initialize; it is kept here for the life of the form.
    ''' </summary>
    Private _FrmPadre As Form = Nothing
    Private SerialNumbers As List(Of String)
    Private ItemLine() As String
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
    ''' <summary>
    ''' True for a new order and false for an edit. Initialize sets it, and Load reads it to decide
    ''' whether existing lines must be fetched.
    ''' </summary>
    Private _boolCreate As Boolean = True
    ''' <summary>
    ''' The order being edited. Its dsDetalle.materiales table is the one that Guardar serializes,
    ''' and this form and InboundOrderCreateDetailFrm both change it.
    ''' </summary>
    Private _InboundOrder As InboundOrder = New InboundOrder()
    ''' <summary>
    ''' Order number returned by createInboundOrder; Initialize resets it to 0.
    ''' </summary>
    Private numIboOrder As Long = 0
    Private strNombreColumna As String = String.Empty
    ''' <summary>
    ''' Delimited detail string built by Guardar; it is reset before each build so a repeated save
    ''' does not append to an earlier result.
    ''' </summary>
    Private _Lineas As String = String.Empty
    ''' <summary>
    ''' Skip and Take are passed as is to findVibInboundOrderlinesVo1Criteria in Load, which makes a
    ''' single request with them.
    ''' </summary>
    Private Skip As Integer = 1
    Private Take As Integer = 256

#End Region

#Region "Variables para controlar el arranque manual del Back Ground Worker"
    'Variable que se utiliza para controlar el arranque manual del BackGround Worker.
    Private mBW As BackgroundWorker
#End Region

#Region "Propiedades para el manejo de datos por parte del Back Ground Worker"
    ''' <summary>
    ''' These four fields are filled by mBW_DoWork on the worker thread and read by
    ''' mBW_RunWorkerCompleted on the UI thread after the worker finishes.
    ''' </summary>
    Private Lpn As BrireRa.VinLpnsVo6SDO
    Private LpnItems() As BrireRa.VinLpnItemsVo4SDO
    Private LpnItemsCount As Long
    Private SkuValue As String
#End Region

#Region "Variables  para la seleccion de cada fecha"
    Private numDia As Integer = 0
    Private numMes As Integer = 0
    Private numAnio As Integer = 0
#End Region

    ''' <summary>
    ''' Raised while Initialize fills the controls and while the exit prompt is open; every path
    ''' that sets it clears it again in a Finally block.
    ''' </summary>
    Private boolValidandoFechas As Boolean = False

    ''' <summary>
    ''' Designer controls must exist before SetResources writes their text, and InitBW must run
    ''' before any call to RefreshLpnItemList starts the worker.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        SetResources()
        InitBW()
    End Sub

    Private Sub SetResources()

        Me.Text = My.Resources.MobileLang.AppName
        Me.LblTitle.Text = My.Resources.MobileLang.InboundOrderFrmTitleLbl

    End Sub

    ''' <summary>
    ''' Must be called before ShowDialog, because the Load handler relies on _boolCreate and
    ''' _InboundOrder set here. In create mode the InboundOrder argument is ignored and a fresh
    ''' order replaces it.
    ''' </summary>
    Public Sub Initialize(ByRef FrmPadre As Form, ByVal boolCreate As Boolean, ByVal InboundOrder As InboundOrder)
        Try

            Cursor.Current = Cursors.WaitCursor
            _boolCreate = boolCreate
            numIboOrder = 0
            ' Flag stays raised while controls are filled, and the Finally block clears it even if
            ' a step throws.
            boolValidandoFechas = True
            Me.LblCurrentUser.Text = _Definitions.ctx.TscUser.UsrName
            If _boolCreate Then
                _InboundOrder = New InboundOrder()
            Else
                _InboundOrder = InboundOrder

            End If

            Me.LblTitle.Text = My.Resources.MobileLang.InboundOrderFrmTitleLbl

            ' ClearForm resets the header to empty text and today's dates; in edit mode the fields
            ' are overwritten again further down.
            Me.ClearLpn()
            Me.ClearForm()

            ' Columns are added only when the table has none, so an order that is passed in again
            ' keeps its schema. Column order matters: Load copies rows by ordinal, and EliminarSku
            ' reads ListView subitems by position (1 IolId, 2 MaiId, 5 IolQaStateId, 7 IolLot, 8
            ' IolCreatedDate, 9 IolExpiryDate).
            If _InboundOrder.dsDetalle.materiales.Columns.Count = 0 Then
                _InboundOrder.dsDetalle.materiales.Columns.Add("IolId", GetType(Long))
                _InboundOrder.dsDetalle.materiales.Columns.Add("MaiId", GetType(Long))
                _InboundOrder.dsDetalle.materiales.Columns.Add("MaiSku", GetType(String)).Caption = "Sku"
                _InboundOrder.dsDetalle.materiales.Columns.Add("MaiDescription", GetType(String)).Caption = "Descripción"
                _InboundOrder.dsDetalle.materiales.Columns.Add("IolQaStateId", GetType(Long))
                _InboundOrder.dsDetalle.materiales.Columns.Add("qstName", GetType(String)).Caption = "Estado"
                _InboundOrder.dsDetalle.materiales.Columns.Add("IolLot", GetType(String)).Caption = "Lote"
                _InboundOrder.dsDetalle.materiales.Columns.Add("IolCreatedDate", GetType(Date)).Caption = "Fecha Creación"
                _InboundOrder.dsDetalle.materiales.Columns.Add("IolExpiryDate", GetType(Date)).Caption = "Feha Vencimiento"
                _InboundOrder.dsDetalle.materiales.Columns.Add("IolQty", GetType(Decimal)).Caption = "Cantidad"
                _InboundOrder.dsDetalle.materiales.Columns.Add("IolLpnCode", GetType(String)).Caption = "Lpn"
            End If

            ' dsConsulta gets the same columns in the same order as the detail table, because Load
            ' copies values column by column by index.
            If dsConsulta.materiales.Columns.Count = 0 Then
                Me.dsConsulta.materiales.Columns.Add("IolId", GetType(Long))
                Me.dsConsulta.materiales.Columns.Add("MaiId", GetType(Long))
                Me.dsConsulta.materiales.Columns.Add("MaiSku", GetType(String)).Caption = "Sku"
                Me.dsConsulta.materiales.Columns.Add("MaiDescription", GetType(String)).Caption = "Descripción"
                Me.dsConsulta.materiales.Columns.Add("IolQaStateId", GetType(Long))
                Me.dsConsulta.materiales.Columns.Add("qstName", GetType(String)).Caption = "Estado"
                Me.dsConsulta.materiales.Columns.Add("IolLot", GetType(String)).Caption = "Lote"
                Me.dsConsulta.materiales.Columns.Add("IolCreatedDate", GetType(Date)).Caption = "Fecha Creación"
                Me.dsConsulta.materiales.Columns.Add("IolExpiryDate", GetType(Date)).Caption = "Feha Vencimiento"
                Me.dsConsulta.materiales.Columns.Add("IolQty", GetType(Decimal)).Caption = "Cantidad"
                Me.dsConsulta.materiales.Columns.Add("IolLpnCode", GetType(String)).Caption = "Lpn"
            End If

            _FrmPadre = FrmPadre

            ' Loads the inbound types for the current owner and depot, with an empty text filter
            ' and a range from 0 to Short.MaxValue (32767) rows.
            _Definitions.VmtInboundTypesVo1 = _Definitions.ServiceMobile.findVmtInboundTypesVo1Criteria(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, "", 0, Short.MaxValue)

            ' A DataTable is built so the combo can bind its value to ibtId and its display text
            ' to ibtDescription.
            Dim dtOrdenTipo = New DataTable()
            Dim drOrdenTipo As DataRow = Nothing

            dtOrdenTipo.Columns.Add("ibtId", GetType(Long))
            dtOrdenTipo.Columns.Add("ibtDescription", GetType(String))

            For i = 0 To _Definitions.VmtInboundTypesVo1.Count - 1
                drOrdenTipo = dtOrdenTipo.NewRow()
                drOrdenTipo("ibtId") = _Definitions.VmtInboundTypesVo1.Item(i).IbtId
                drOrdenTipo("ibtDescription") = _Definitions.VmtInboundTypesVo1.Item(i).IbtDescription
                dtOrdenTipo.Rows.Add(drOrdenTipo)
            Next

            Me.cmbTipoEntrada.ValueMember = "ibtId"
            Me.cmbTipoEntrada.DisplayMember = "ibtDescription"
            ' DataSource is set after ValueMember and DisplayMember, so the binding picks up both
            ' members at once; SelectedValue can only match an entry after this line.
            Me.cmbTipoEntrada.DataSource = dtOrdenTipo


            If boolCreate Then
                ' Both dates use the dd/MM/yyyy pattern; for example, the fifth of March is shown
                ' as 05/03 followed by the four-digit year.
                Me.txtFechaPedido.Text = Date.Now.ToString("dd/MM/yyyy")
                Me.txtFechaServicio.Text = Date.Now.ToString("dd/MM/yyyy")
            Else
                ' In edit mode the header controls are filled from the order that was passed in,
                ' and the inbound type is selected by its code through the bound value member.
                Me.lblEstado.Text = _InboundOrder.Estado
                Me.lblPedido.Text = _InboundOrder.Pedido
                Me.txtDocumento.Text = _InboundOrder.Documento
                Me.txtFactura.Text = _InboundOrder.Factura
                Me.txtFechaPedido.Text = _InboundOrder.FechaPedido
                Me.txtFechaServicio.Text = _InboundOrder.FechaServicio
                Me.txtNotas.Text = _InboundOrder.Notas
                Me.txtOrdenCompra.Text = _InboundOrder.OrdenCompra
                Me.txtProveedor.Text = _InboundOrder.Proveedor
                Me.txtRefCliente.Text = _InboundOrder.RefCliente
                Me.cmbTipoEntrada.SelectedValue = _InboundOrder.CodigoTipoEntrada
            End If


        Catch exThrown As Exception

            ' Exceptions go to the caller after the Finally block has cleared the flag and
            ' restored the cursor.
            Throw exThrown

        Finally

            boolValidandoFechas = False
            Cursor.Current = Cursors.Default
        End Try

    End Sub

    Private Sub ClearPanel()
        SkuValue = ""
    End Sub


    ''' <summary>
    ''' Builds one LPN header panel with its code, its description and a separator line, and
    ''' attaches it to PnlDetail by setting Parent. Any exception is only written to the debug
    ''' output, so a failed panel is skipped without a message.
    ''' </summary>
    Private Sub AddLPN(ByVal o As BrireRa.VinLpnsVo6SDO, ByVal Section As String)
        Try
            ' The counter value is captured before the increment and becomes this panel's key in
            ' HPanels, so the first panel built on this form gets key 0.
            Dim numStakPanel As Integer = CountPanel
            CountPanel = CountPanel + 1
            Dim newPanel As New Panel
            Dim lblLine As Label
            Dim lblLpnCodeValue As Label
            Dim lblLpnDescription As Label

            lblLpnCodeValue = New Label()
            lblLpnDescription = New Label()
            lblLine = New Label()
            newPanel.Controls.Add(lblLpnCodeValue)
            newPanel.Controls.Add(lblLpnDescription)
            newPanel.Controls.Add(lblLine)

            newPanel.Dock = DockStyle.Top
            newPanel.Name = "LpnInfoPnl"
            newPanel.Tag = New Date(2013, 8, 23, 12, 8, 2, 907)
            newPanel.Parent = PnlDetail

            lblLpnCodeValue.Font = New Font("Tahoma", 8.6!, FontStyle.Bold)
            lblLpnCodeValue.ForeColor = Color.DarkBlue
            lblLpnCodeValue.Name = "LpnInfoCodeLblValue"
            lblLpnCodeValue.Text = o.LpnCode

            lblLpnDescription.ForeColor = Color.Black
            lblLpnDescription.Name = "LpnInfoDescriptionLblValue"
            lblLpnDescription.Text = o.LpsDescription

            lblLine.Dock = DockStyle.Bottom
            lblLine.Font = New Font("Tahoma", 9.0!, FontStyle.Bold)
            lblLine.ForeColor = Color.DarkGray
            lblLine.Name = "LpnInfoLineLbl"
            lblLine.Text = "__________________________________"
            lblLine.TextAlign = ContentAlignment.TopCenter

            ' Registers the panel under the captured counter value; since CountPanel only grows,
            ' no two panels share a key.
            HPanels.Add(numStakPanel, newPanel)

        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds one LPN item panel showing SKU, description, quantity and unit, with a context menu
    ''' that opens the SKU detail. The item object is stored in the panel's Tag so that
    ''' MitSelect_Click can get it back from the menu.
    ''' </summary>
    Private Sub AddRef(ByVal o As BrireRa.VinLpnItemsVo4SDO)

        Try

            Dim numStakPanel As Integer = CountPanel
            CountPanel = CountPanel + 1
            Dim newPanel As New Panel
            Dim lblItemCodeLbl As Label
            Dim lblItemDescription As Label
            Dim lblItemQty As Label
            Dim lblItemUOM As Label
            Dim ItemInfoLine As Label
            Dim cmuSelect As New ContextMenu()
            Dim MitSelect As MenuItem

            MitSelect = New MenuItem
            MitSelect.Text = My.Resources.MobileLang.ViewDetailSkuSelectLbl
            ' Every item panel gets its own menu item, and all of them share MitSelect_Click,
            ' which works out the panel from the sender.
            AddHandler MitSelect.Click, AddressOf MitSelect_Click
            cmuSelect.MenuItems.Add(MitSelect)

            lblItemCodeLbl = New Label()
            lblItemDescription = New Label()
            lblItemQty = New Label()
            lblItemUOM = New Label()
            ItemInfoLine = New Label()

            newPanel.Controls.Add(lblItemCodeLbl)
            newPanel.Controls.Add(lblItemDescription)
            newPanel.Controls.Add(lblItemQty)
            newPanel.Controls.Add(lblItemUOM)
            newPanel.Controls.Add(ItemInfoLine)

            newPanel.ContextMenu = cmuSelect

            newPanel.Dock = DockStyle.Top
            newPanel.Location = New System.Drawing.Point(0, 0)
            newPanel.Name = "ItemInfoPnl"
            ' MitSelect_Click reads this Tag back as a VinLpnItemsVo4SDO, so it must hold the item
            ' object and nothing else.
            newPanel.Tag = o
            newPanel.Parent = PnlDetail

            lblItemCodeLbl.Font = New Font("Tahoma", 8.0!, FontStyle.Bold)
            lblItemCodeLbl.ForeColor = Color.DarkBlue
            lblItemCodeLbl.Name = "ItemInfoCodeLblValue"
            lblItemCodeLbl.Text = o.MaiSku

            lblItemDescription.ForeColor = Color.Black
            lblItemDescription.Name = "ItemInfoDescriptionLblValue"
            lblItemDescription.Text = o.MaiDescription

            lblItemQty.ForeColor = Color.Black
            lblItemQty.Name = "ItemInfoQtyLblValue"
            ' The quantity is assigned to Text through an implicit conversion to String.
            lblItemQty.Text = o.LpiQty

            lblItemUOM.ForeColor = Color.Black
            lblItemUOM.Name = "ItemInfoUomLblValue"
            lblItemUOM.Text = o.UomDescription

            ItemInfoLine.Dock = DockStyle.Bottom
            ItemInfoLine.Font = New Font("Tahoma", 8.0!, FontStyle.Bold)
            ItemInfoLine.ForeColor = Color.DarkGray
            ItemInfoLine.Name = "ItemInfoLineLbl"
            ItemInfoLine.Text = "__________________________________"
            ItemInfoLine.TextAlign = ContentAlignment.TopCenter

            HPanels.Add(numStakPanel, newPanel)

        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try

    End Sub

    Private Sub BtnChild_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub BtnBackChild_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Resets the header text boxes, sets both dates to today, clears the order number label and
    ''' puts focus on the document field. It does not touch the inbound type combo or the detail
    ''' lines.
    ''' </summary>
    Private Sub ClearForm()
        Me.txtDocumento.Text = String.Empty
        Me.txtFactura.Text = String.Empty
        Me.txtFechaPedido.Text = Date.Now.ToString("dd/MM/yyyy")
        Me.txtFechaServicio.Text = Date.Now.ToString("dd/MM/yyyy")
        Me.txtNotas.Text = String.Empty
        Me.txtOrdenCompra.Text = String.Empty
        Me.txtProveedor.Text = String.Empty
        Me.txtRefCliente.Text = String.Empty
        Me.lblPedido.Text = String.Empty
        Me.txtDocumento.Focus()

    End Sub

    ''' <summary>
    ''' The exit prompt defaults to its second button (No); only a Yes answer closes the form
    ''' through BackForm_Action.
    ''' </summary>
    Private Sub MIBackForm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MitAtras.Click
        If MessageBox.Show("Esta seguro que desea salir", My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            BackForm_Action(True)
        End If
    End Sub

    ''' <summary>
    ''' Setting DialogResult on a form shown with ShowDialog closes it and returns Cancel to the
    ''' caller.
    ''' </summary>
    Private Sub BackForm_Action(ByVal IsPause As Boolean)
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

#Region "Funciones para controlar el arranque manual del Back Ground Worker"
    ''' <summary>
    ''' Called once from the constructor. RunWorkerAsync throws InvalidOperationException while the
    ''' worker is busy, so a second refresh must not start before the first one completes.
    ''' </summary>
    Private Sub InitBW()
        'Se inicializan la variable que se utiliza para controlar el BackGround Worker
        mBW = New BackgroundWorker()
        'Se especifica el manejador que se ejecuta al finalizar el trabajo asincrono
        AddHandler mBW.RunWorkerCompleted, AddressOf mBW_RunWorkerCompleted
        'Se especifica el manejador que indica el trabajo asincrono que se va a realizar
        AddHandler mBW.DoWork, AddressOf mBW_DoWork
        'Se especifica que el BackGround Worker reporta el progreso de su trabajo asincrono
        mBW.WorkerReportsProgress = True
        'Se especifica que peude atender solicitudes de cancelacion
        mBW.WorkerSupportsCancellation = True

    End Sub

    ''' <summary>
    ''' Clears the item panels at once, then stores the LPN code and SKU filter in the fields that
    ''' mBW_DoWork reads, and starts the worker with the page start as its argument. The
    ''' CurrentIndex parameter hides the field of the same name, and the worker updates the field.
    ''' </summary>
    Private Sub RefreshLpnItemList(ByVal CurrentIndex As Integer, ByVal LpnCode As String, Optional ByVal Sku As String = Nothing)
        Cursor.Current = Cursors.WaitCursor
        ' Clearing before the asynchronous fetch makes the new page replace the old panels rather
        ' than being added after them.
        PnlDetail.Controls.Clear()
        HPanels.Clear()
        CodeLpn = LpnCode
        SkuValue = Sku
        mBW.RunWorkerAsync(CurrentIndex)
    End Sub

    ''' <summary>Funcion para manejo del progreso de ejecucion del Back Ground Worker de la forma</summary>
    Private Sub mBW_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)

        Try

            ' The page start passed to RunWorkerAsync is unboxed and saved to the field, so the
            ' paging buttons can later step from it.
            Dim index As Integer = CType(e.Argument, Integer)
            CurrentIndex = index

            ' Three calls made one after another: the LPN header, one page of FetchSize items
            ' starting at CurrentIndex, and the total item count, each filtered by the same LPN
            ' code and SKU value.
            Lpn = _Definitions.ServiceMobile.VinLpnsVo6GetList(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, CodeLpn)
            LpnItems = _Definitions.ServiceMobile.VinLpnItemsVo4GetList(CurrentIndex, FetchSize, _Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, CodeLpn, SkuValue)
            LpnItemsCount = _Definitions.ServiceMobile.VinLpnItemsVo4RowCount(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, CodeLpn, SkuValue)

        Catch ex As Exception
            ' An exception thrown here is caught by the BackgroundWorker and handed to
            ' mBW_RunWorkerCompleted as e.Error.
            Throw ex
        End Try

    End Sub

    ''' <summary>Funcion que atiende la terminacion de tarea del Back Ground Worker asignado 
    ''' a la forma</summary>
    Private Sub mBW_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
        Try
            ' A worker failure is rethrown so that the Catch below shows its message on the UI
            ' thread.
            If e.Error IsNot Nothing Then Throw e.Error

            ' If the LPN or its items are missing, no panels are added and PnlDetail stays empty
            ' after the earlier clear.
            If Lpn Is Nothing Then Return

            If LpnItems Is Nothing Then Return

            ' Panels are created here rather than in DoWork, because controls must be created on
            ' the UI thread.
            For Each o As BrireRa.VinLpnItemsVo4SDO In LpnItems
                AddRef(o)
            Next

            Dim len As Integer = LpnItems.Length
            ' For example, a page starting at 10 that returned 3 items gives 10 + Min(5, 3) = 13.
            Dim nextIndex As Integer = CurrentIndex + Math.Min(5, len)

        Catch ex As Exception
            ' The cursor is reset before the message box appears, and the Finally block resets it
            ' again on every path.
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Reloads the current page with the SKU filter cleared; it does nothing when no LPN has been
    ''' loaded.
    ''' </summary>
    Private Sub BtnRefreshLpn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If Lpn Is Nothing Then Return

        SkuValue = ""
        RefreshLpnItemList(CurrentIndex, Lpn.LpnCode)

    End Sub

    Private Sub BtnPreviousRangeLpn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Steps back one page but never below FetchStart: from 10 it goes to 5, and from 3 it goes
        ' to Max(0, -2) = 0.
        RefreshLpnItemList(Math.Max(FetchStart, CurrentIndex - FetchSize), Lpn.LpnCode)
    End Sub

    Private Sub BtnNextRangeLpn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Steps forward one page from the current start, so from 10 it requests items starting at
        ' 15.
        RefreshLpnItemList(CurrentIndex + FetchSize, Lpn.LpnCode)
    End Sub

    Private Sub BtnMoreLpn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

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
    ''' Opens the LPN interface only when the loaded LPN has interface state "CI" and the user
    ''' confirms. Any other state shows a warning, and nothing happens when no LPN is loaded.
    ''' </summary>
    Private Sub BtnInterface_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            If Lpn IsNot Nothing Then
                If Lpn.LpnInterface = "CI" Then
                    If MessageBox.Show(My.Resources.MobileLang.LpnOIAlert, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                        Cursor.Current = Cursors.WaitCursor
                        _Definitions.ServiceMobile.LpnOpenInterface(Lpn.LpnId, _Definitions.ctx.TscUser.UsrName)
                        ' The reload starts asynchronously from index 0, so the confirmation
                        ' message can appear while the worker is still fetching.
                        RefreshLpnItemList(0, Lpn.LpnCode)
                        MessageBox.Show(My.Resources.MobileLang.LpnDoItOIAlert, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.OK, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    End If
                Else
                    MessageBox.Show(My.Resources.MobileLang.LpnOINotValidAlert, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.OK, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                End If


            End If

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub


    ''' <summary>
    ''' Goes from the clicked menu item to its ContextMenu, then to the panel that opened it through
    ''' SourceControl, and reads the item from that panel's Tag. A new detail form replaces the one
    ''' held in _Definitions on every click.
    ''' </summary>
    Private Sub MitSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            _Definitions._QueryViewDetailSkuFrm = New QueryViewDetailSkuFrm()

            Dim MyMenuItem As MenuItem
            Dim MyContextMenu As ContextMenu
            Dim panel As Panel
            Dim SkuInfo As BrireRa.VinLpnItemsVo4SDO

            MyMenuItem = CType(sender, MenuItem)
            MyContextMenu = CType(MyMenuItem.Parent, ContextMenu)
            panel = CType(MyContextMenu.SourceControl, Panel)
            SkuInfo = panel.Tag

            _Definitions._QueryViewDetailSkuFrm.Show()
            _Definitions._QueryViewDetailSkuFrm.Refresh()
            ' The detail form is shown and repainted first, and only then given the item's owner,
            ' depot, item id and LPN code to load.
            _Definitions._QueryViewDetailSkuFrm.Initialize(SkuInfo.LpnOwnerId, SkuInfo.LpnDepotId, SkuInfo.LpiId, SkuInfo.LpnCode)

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

    Private Sub ClearLpn()


    End Sub

    Private Sub ClearCodigo()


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
    ''' Checks the required header fields and then calls Guardar, which checks them again itself
    ''' before saving.
    ''' </summary>
    Private Sub MitAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If String.IsNullOrEmpty(Me.txtDocumento.Text) Then
                MessageBox.Show("Es necesario ingresar el documento")
                Return
            End If

            If String.IsNullOrEmpty(Me.txtFechaPedido.Text) Then
                MessageBox.Show("Es necesario ingresar la fecha del pedido")
                Return
            End If

            If String.IsNullOrEmpty(Me.txtFechaServicio.Text) Then
                MessageBox.Show("Es necesario ingresar la fecha de servicio")
                Return
            End If

            If String.IsNullOrEmpty(Me.txtProveedor.Text) Then
                MessageBox.Show("Es necesario ingresar el proveedor")
                Return
            End If

            If Me.cmbTipoEntrada.SelectedIndex > 0 Then
                MessageBox.Show("Es necesario seleccionar el tipo de entrada")
                Return
            End If

            Guardar()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)

        End Try

    End Sub

    ''' <summary>
    ''' Checks the header, copies it into _InboundOrder, asks for confirmation, serializes every
    ''' detail row and creates the order through the service. On success the returned number is
    ''' shown and the form closes with OK.
    ''' </summary>
    Private Sub Guardar()
        Try
            If String.IsNullOrEmpty(Me.txtDocumento.Text) Then
                MessageBox.Show("Es necesario ingresar el documento")
                Return
            End If

            If String.IsNullOrEmpty(Me.txtFechaPedido.Text) Then
                MessageBox.Show("Es necesario ingresar la fecha del pedido")
                Return
            End If

            If String.IsNullOrEmpty(Me.txtFechaServicio.Text) Then
                MessageBox.Show("Es necesario ingresar la fecha de servicio")
                Return
            End If

            If String.IsNullOrEmpty(Me.txtProveedor.Text) Then
                MessageBox.Show("Es necesario ingresar el proveedor")
                Return
            End If

            ' SelectedValue is Nothing when the combo has no selection, for example when no
            ' inbound types were loaded.
            If (Me.cmbTipoEntrada.SelectedValue Is Nothing) Then
                MessageBox.Show("Es necesario seleccionar el tipo de entrada")
                Return
            End If

            ' The header is copied into _InboundOrder before the prompt, so it stays updated even
            ' if the user answers No.
            GuardarEncabezadoOrden()

            If MessageBox.Show("Esta seguro que desea guadar el pedido actual", "Confirmación", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                Cursor.Current = Cursors.WaitCursor
                _Lineas = String.Empty
                ' Each row becomes eight fields, each followed by ';', and rows are joined by ','.
                ' Two rows give "a;b;c;d;e;f;g;h;,a;b;c;d;e;f;g;h;": the last row has no comma,
                ' and an empty table gives an empty string.
                For i = 0 To _InboundOrder.dsDetalle.materiales.Count - 1

                    ' Only the final row leaves out the trailing comma; every other row gets ";"
                    ' and then ",".
                    If i = _InboundOrder.dsDetalle.materiales.Count - 1 Then

                        _Lineas = _Lineas & _InboundOrder.dsDetalle.materiales.Item(i).Item("IolId") & ";" _
                                  & _InboundOrder.dsDetalle.materiales.Item(i).Item("MaiId") & ";" _
                                  & _InboundOrder.dsDetalle.materiales.Item(i).Item("IolQty") & ";" _
                                  & _InboundOrder.dsDetalle.materiales.Item(i).Item("IolQaStateId") & ";" _
                                  & _InboundOrder.dsDetalle.materiales.Item(i).Item("IolLot") & ";" _
                                  & _InboundOrder.dsDetalle.materiales.Item(i).Item("IolCreatedDate") & ";" _
                                  & _InboundOrder.dsDetalle.materiales.Item(i).Item("IolExpiryDate") & ";" _
                                  & _InboundOrder.dsDetalle.materiales.Item(i).Item("IolLpnCode") & ";"

                    Else
                        _Lineas = _Lineas & _InboundOrder.dsDetalle.materiales.Item(i).Item("IolId") & ";" _
                                  & _InboundOrder.dsDetalle.materiales.Item(i).Item("MaiId") & ";" _
                                  & _InboundOrder.dsDetalle.materiales.Item(i).Item("IolQty") & ";" _
                                  & _InboundOrder.dsDetalle.materiales.Item(i).Item("IolQaStateId") & ";" _
                                  & _InboundOrder.dsDetalle.materiales.Item(i).Item("IolLot") & ";" _
                                  & _InboundOrder.dsDetalle.materiales.Item(i).Item("IolCreatedDate") & ";" _
                                  & _InboundOrder.dsDetalle.materiales.Item(i).Item("IolExpiryDate") & ";" _
                                  & _InboundOrder.dsDetalle.materiales.Item(i).Item("IolLpnCode") & ";" & ","

                    End If

                Next
                _InboundOrder.Lineas = _Lineas
                ' Sends the owner and depot from the session, the header fields, the serialized
                ' lines and the user name. The returned id becomes the order number shown on the
                ' form.
                numIboOrder = _Definitions.ServiceMobile.createInboundOrder(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, _InboundOrder.Pedido, _InboundOrder.Documento, _InboundOrder.RefCliente, _InboundOrder.OrdenCompra, _InboundOrder.Factura, _InboundOrder.FechaPedido, _InboundOrder.FechaServicio, _InboundOrder.CodigoProveedor, _InboundOrder.CodigoTipoEntrada, _InboundOrder.CodigoEstado, _InboundOrder.Notas, _InboundOrder.Lineas, _Definitions.ctx.TscUser.UsrName)

                Me.lblPedido.Text = numIboOrder
                MessageBox.Show("Pedido No " & numIboOrder & " guardado con exito")
                ' Closes the modal form with OK so the caller knows the order was saved.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        Catch ex As Exception
            ' Rethrows to the click handler, which shows the message; the Finally block still
            ' restores the cursor.
            Throw ex
        Finally
            boolValidandoFechas = False
            Cursor.Current = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Formats a quantity for display. When the handling and inbound units match, the result is the
    ''' quantity and the handling unit. Otherwise it is split into whole packs and a remainder: 27
    ''' with 12 per pack gives a line break, "2" and the packing unit, then a line break, "3" and
    ''' the handling unit. A zero pack size on that branch raises DivideByZeroException for Decimal.
    ''' </summary>
    Private Function GetFormatQty(ByVal Cantidad As Decimal)

        Dim qty As Decimal
        Dim qtye As Decimal
        Dim numQty As String = String.Empty

        If UomHandlingId = UomInboundId Then
            numQty = Cantidad & " " & UomHandlingDescription
        Else
            qtye = Math.Floor(Cantidad / UomPackingEachValue)
            qty = decimal.Remainder(Cantidad, UomPackingEachValue)

            numQty = vbLf & qtye & " " & UomPackingDescription.Trim

            ' The remainder line is added only when something is left over, so 24 with 12 per pack
            ' shows only "2" packs.
            If qty > 0 Then
                numQty = numQty & vbLf & qty & " " & UomHandlingDescription
            End If

        End If


        Return numQty

    End Function

    ''' <summary>
    ''' On Enter the header is cleared and the code search runs.
    ''' </summary>
    Private Sub TxtCodigo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then

                Me.ClearForm()
                SearchCodigo()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Creates seven combo controls named Codigo_0 to Codigo_6, docked to the top of PnlDetail.
    ''' Each is given the Y position 163 + 21 = 184 before it is added.
    ''' </summary>
    Private Sub LoadControlsVariables()
        Try

            Dim CmbLista As ComboBoxControl = Nothing

            For i = 0 To 6

                CmbLista = New ComboBoxControl
                CmbLista.Nombre = "Codigo_" & i
                CmbLista.Label.Text = CmbLista.Nombre & ":"
                CmbLista.Dock = DockStyle.Top
                LoadDataControls(CmbLista)
                CmbLista.Location = New System.Drawing.Point(0, 163 + numPosicionYDefecto)
                PnlDetail.Controls.Add(CmbLista)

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
    ''' Sets a wait cursor and replaces SerialNumbers with a new empty list; any error is shown in a
    ''' message box and the cursor is reset.
    ''' </summary>
    Private Sub SearchCodigo()
        Try
            Cursor.Current = Cursors.WaitCursor
            Dim Delimeter1 As String = "|"
            Dim SerialNumberTmp As String
            Dim Delimeter2 As String = ","

            SerialNumberTmp = "~"

            SerialNumbers = New List(Of String)


        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Binds a combo to the values of an item list, loading each list once through AttrubuteLists.
    ''' The selected value comes from ValorEtiqueta, or from ValorPorDefecto when the first is 0,
    ''' and 0 in both leaves the combo's default. A FieldListId without a value becomes a null
    ''' Hashtable key, which makes ContainsKey throw.
    ''' </summary>
    Private Sub InitializeField(ByRef LblField As Label, ByRef CmbField As ComboBoxControl, ByVal FieldLabel As String, ByVal FieldListId As Long?)

        LblField.Text = FieldLabel

        If Not AttrubuteLists.ContainsKey(FieldListId) Then
            AttrubuteLists(FieldListId) = _Definitions.ServiceMobile.TmtItemlistValuesGetByList(FieldListId)
        End If

        Dim Coll As BrireRa.TmtItemlistValuesVOSDO() = AttrubuteLists(FieldListId)
        ' ToArray gives the combo its own array, separate from the one held in the cache.
        CmbField.Combobox.DataSource = Coll.ToArray()
        CmbField.Combobox.DisplayMember = "IlvDescription"
        CmbField.Combobox.ValueMember = "IlvId"
        If CmbField.ValorEtiqueta <> 0 Then

            CmbField.Combobox.SelectedValue = CmbField.ValorEtiqueta

        Else

            If CmbField.ValorPorDefecto <> 0 Then

                CmbField.Combobox.SelectedValue = CmbField.ValorPorDefecto

            End If
        End If

        ' Only the exact value "Y" disables the combo; any other value leaves it editable.
        If CmbField.SoloLectura = Yes Then
            CmbField.Combobox.Enabled = False
        End If


        CmbField.Visible = True

    End Sub

    ''' <summary>
    ''' Same exit prompt as MIBackForm_Click, with the flag raised while the prompt is open and
    ''' cleared in Finally.
    ''' </summary>
    Private Sub MitAtras_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            boolValidandoFechas = True
            If MessageBox.Show("Esta seguro que desea salir", My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                BackForm_Action(True)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            boolValidandoFechas = False
        End Try
    End Sub

    ''' <summary>
    ''' Any exception raised by CerrarLpn is shown here in a message box.
    ''' </summary>
    Private Sub MitCerrarLpn_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            CerrarLpn()

        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub CerrarLpn()
        Try

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            Throw ex
        Finally
            boolValidandoFechas = False
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Copies header controls into _InboundOrder. CLng on an empty order-number label throws, and
    ''' the Catch only writes to the debug output, so Proveedor and RefCliente are not copied in
    ''' that case.
    ''' </summary>
    Private Sub AgregarPedido()
        Try
            _InboundOrder.CodigoEstado = Me.cmbTipoEntrada.SelectedValue
            _InboundOrder.Estado = Me.cmbTipoEntrada.Text
            _InboundOrder.Documento = Me.txtDocumento.Text
            _InboundOrder.Factura = Me.txtFactura.Text
            _InboundOrder.FechaPedido = Me.txtFechaPedido.Text
            _InboundOrder.FechaServicio = Me.txtFechaServicio.Text
            _InboundOrder.Notas = Me.txtNotas.Text
            _InboundOrder.OrdenCompra = Me.txtOrdenCompra.Text
            _InboundOrder.Pedido = CLng(Me.lblPedido.Text)
            _InboundOrder.Proveedor = Me.txtProveedor.Text
            _InboundOrder.RefCliente = Me.txtRefCliente.Text

        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub


    Private Sub Label7_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label7.ParentChanged

    End Sub


    Private Sub txtFechaPedido_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFechaPedido.KeyUp
        If (e.KeyCode = Keys.Enter) Then
            Me.txtFechaServicio.Focus()
        End If
    End Sub


    Private Sub TextBox5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFechaPedido.TextChanged

    End Sub

    ''' <summary>
    ''' Creates the provider picker once, keeps it in _Definitions and reuses it on later clicks.
    ''' Only an OK result copies the chosen provider's code and description into the order and the
    ''' text box; errors only go to the debug output.
    ''' </summary>
    Private Sub btnProveedor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProveedor.Click
        Try

            If _Definitions._InboundOrderProviderFrm Is Nothing Then _Definitions._InboundOrderProviderFrm = New InboundOrderProviderFrm()
            _Definitions._InboundOrderProviderFrm.Initialize(Me)
            If _Definitions._InboundOrderProviderFrm.ShowDialog() = Windows.Forms.DialogResult.OK Then

                _InboundOrder.CodigoProveedor = _Definitions._InboundOrderProviderFrm.InboundProvider.Codigo
                _InboundOrder.Proveedor = _Definitions._InboundOrderProviderFrm.InboundProvider.Descripcion
                Me.txtProveedor.Text = _InboundOrder.Proveedor

            End If

        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the header controls into _InboundOrder and always sets the state code to "PE".
    ''' Provider fields are not set here: they come only from btnProveedor_Click. Pedido is not set
    ''' either, so in edit mode it keeps the value from Initialize.
    ''' </summary>
    Private Sub GuardarEncabezadoOrden()
        Try
            _InboundOrder.CodigoEstado = "PE"
            _InboundOrder.CodigoTipoEntrada = Me.cmbTipoEntrada.SelectedValue
            _InboundOrder.Documento = Me.txtDocumento.Text
            _InboundOrder.Estado = Me.lblEstado.Text
            _InboundOrder.Factura = Me.txtFactura.Text
            _InboundOrder.FechaPedido = Me.txtFechaPedido.Text
            _InboundOrder.FechaServicio = Me.txtFechaServicio.Text
            _InboundOrder.NombreTipoEntrada = Me.cmbTipoEntrada.Text
            _InboundOrder.Notas = Me.txtNotas.Text
            _InboundOrder.OrdenCompra = Me.txtOrdenCompra.Text
            _InboundOrder.RefCliente = Me.txtRefCliente.Text
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Enter moves focus along a fixed path: Documento, RefCliente, OrdenCompra, Factura,
    ''' FechaPedido, FechaServicio, then the provider button; from the inbound type combo it goes to
    ''' Notas.
    ''' </summary>
    Private Sub txtDocumento_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDocumento.KeyUp
        If (e.KeyCode = Keys.Enter) Then
            Me.txtRefCliente.Focus()
        End If
    End Sub

    Private Sub txtRefCliente_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRefCliente.KeyUp
        If (e.KeyCode = Keys.Enter) Then
            Me.txtOrdenCompra.Focus()
        End If
    End Sub

    Private Sub txtOrdenCompra_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOrdenCompra.KeyUp
        If (e.KeyCode = Keys.Enter) Then
            Me.txtFactura.Focus()
        End If
    End Sub

    Private Sub txtFechaServicio_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFechaServicio.KeyUp
        If (e.KeyCode = Keys.Enter) Then
            Me.btnProveedor.Focus()
        End If
    End Sub

    Private Sub cmbTipoEntrada_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbTipoEntrada.KeyUp
        If (e.KeyCode = Keys.Enter) Then
            Me.txtNotas.Focus()
        End If
    End Sub
    Private Sub txtFactura_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFactura.KeyUp
        If (e.KeyCode = Keys.Enter) Then
            Me.txtFechaPedido.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Checks the header, copies it into the order, then opens the shared detail form as a modal
    ''' dialog with the order and ListView1, so new lines go into the same table and grid. Lineas is
    ''' read back whatever the dialog result, and errors only go to the debug output.
    ''' </summary>
    Private Sub btnAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgregar.Click

        Try

            If String.IsNullOrEmpty(Me.txtDocumento.Text) Then
                MessageBox.Show("Es necesario ingresar el documento")
                Return
            End If

            If String.IsNullOrEmpty(Me.txtFechaPedido.Text) Then
                MessageBox.Show("Es necesario ingresar la fecha del pedido")
                Return
            End If

            If String.IsNullOrEmpty(Me.txtFechaServicio.Text) Then
                MessageBox.Show("Es necesario ingresar la fecha de servicio")
                Return
            End If

            If String.IsNullOrEmpty(Me.txtProveedor.Text) Then
                MessageBox.Show("Es necesario ingresar el proveedor")
                Return
            End If

            ' Requires any selected inbound type; with the ibtId binding, SelectedIndex is -1 only
            ' when nothing is selected.
            If Me.cmbTipoEntrada.SelectedIndex < 0 Then
                MessageBox.Show("Es necesario seleccionar el tipo de entrada")
                Return
            End If

            GuardarEncabezadoOrden()

            ' The detail form is created once and kept in _Definitions, so later clicks reuse the
            ' same instance and call Initialize on it again.
            If _Definitions._InboundOrderCreateDetailFrm Is Nothing Then _Definitions._InboundOrderCreateDetailFrm = New InboundOrderCreateDetailFrm()
            _Definitions._InboundOrderCreateDetailFrm.Initialize(Me, _InboundOrder, ListView1)
            _Definitions._InboundOrderCreateDetailFrm.ShowDialog()
            _InboundOrder.Lineas = _Definitions._InboundOrderCreateDetailFrm.Lineas



        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        Finally
            boolValidandoFechas = False
        End Try
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Try
            EliminarSku()
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    Private Sub MitEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MitEliminar.Click

        Try
            EliminarSku()

        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    ''' <summary>
    ''' Deletes the first selected grid line from the order's detail table and from ListView1.
    ''' Exceptions are rethrown to the click handlers, which show them in a message box.
    ''' </summary>
    Private Sub EliminarSku()
        Try

            If ListView1.SelectedIndices.Count > 0 Then
                Dim item As ListViewItem = ListView1.Items(ListView1.SelectedIndices(0))
                Dim dr As DataRow = Nothing
                ' A line with no IolId has not been saved yet, so its row is matched by item, QA
                ' state, lot and both dates; a saved line is matched by IolId alone. Select
                ' returns an array, and indexing (0) throws when nothing matches.
                If String.IsNullOrEmpty(item.SubItems(1).Text) Then
                    ' Apostrophes in the lot are doubled so the filter string stays well formed: a
                    ' lot of A'1 is written as 'A''1'. IsNull turns a missing value into an empty
                    ' string, to match the empty subitem text shown for it.
                    dr = _InboundOrder.dsDetalle.materiales.Select("MaiId = " & ListView1.Items(ListView1.SelectedIndices(0)).SubItems(2).Text & " and IolQaStateId = " & ListView1.Items(ListView1.SelectedIndices(0)).SubItems(5).Text & " and IsNull(IolLot, '') = '" & ListView1.Items(ListView1.SelectedIndices(0)).SubItems(7).Text.Replace("'", "''") & "' and IsNull(IolCreatedDate, '') = '" & ListView1.Items(ListView1.SelectedIndices(0)).SubItems(8).Text & "' and IsNull(IolExpiryDate, '') = '" & ListView1.Items(ListView1.SelectedIndices(0)).SubItems(9).Text & "' ", "")(0)
                Else
                    dr = _InboundOrder.dsDetalle.materiales.Select("IolId = " & ListView1.Items(ListView1.SelectedIndices(0)).SubItems(1).Text & "", "")(0)
                End If

                ' The table row is removed first and then the grid item, so the serialized lines
                ' and the visible list drop the same entry.
                _InboundOrder.dsDetalle.materiales.RemovematerialesRow(dr)
                ListView1.Items.Remove(item)
            Else
                MessageBox.Show("Es necesario seleccionar un registro a eliminar")
            End If

        Catch ex As Exception
            Throw
        End Try

    End Sub


    ''' <summary>
    ''' In edit mode, appends the order's saved lines to the detail table, setting each optional
    ''' field only when the service supplied it, so absent values stay DBNull. Then, in both modes,
    ''' it rebuilds dsConsulta and the ListView from that table. Errors are shown in a message box.
    ''' </summary>
    Private Sub InboundOrderCreateFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            Dim drSegmento As DataRow = Nothing

            If Not _boolCreate Then

                ' A single request for the lines of the order held in Pedido, with the Skip and
                ' Take fields (1 and 256) passed as they are.
                _Definitions.VibInboundOrderlinesVo1 = _Definitions.ServiceMobile.findVibInboundOrderlinesVo1Criteria(_InboundOrder.Pedido, Skip, Take)

                If Not _Definitions.VibInboundOrderlinesVo1 Is Nothing Then
                    For i = 0 To _Definitions.VibInboundOrderlinesVo1.Length - 1
                        drSegmento = _InboundOrder.dsDetalle.materiales.NewmaterialesRow()
                        drSegmento("IolId") = _Definitions.VibInboundOrderlinesVo1(i).IolId
                        drSegmento("MaiId") = _Definitions.VibInboundOrderlinesVo1(i).IolItemId
                        drSegmento("MaiSku") = _Definitions.VibInboundOrderlinesVo1(i).MaiSku
                        drSegmento("MaiDescription") = _Definitions.VibInboundOrderlinesVo1(i).MaiDescription
                        If Not _Definitions.VibInboundOrderlinesVo1(i).IolLpnCode Is Nothing Then
                            drSegmento("IolLpnCode") = _Definitions.VibInboundOrderlinesVo1(i).IolLpnCode
                        End If
                        If _Definitions.VibInboundOrderlinesVo1(i).IolQaStateId.HasValue Then
                            drSegmento("IolQaStateId") = _Definitions.VibInboundOrderlinesVo1(i).IolQaStateId
                        End If
                        drSegmento("qstName") = _Definitions.VibInboundOrderlinesVo1(i).QstName
                        If Not _Definitions.VibInboundOrderlinesVo1(i).IolLot Is Nothing Then
                            drSegmento("IolLot") = _Definitions.VibInboundOrderlinesVo1(i).IolLot
                        End If
                        If _Definitions.VibInboundOrderlinesVo1(i).IolCreatedDate.HasValue Then
                            drSegmento("IolCreatedDate") = _Definitions.VibInboundOrderlinesVo1(i).IolCreatedDate
                        End If
                        If _Definitions.VibInboundOrderlinesVo1(i).IolExpiryDate.HasValue Then
                            drSegmento("IolExpiryDate") = _Definitions.VibInboundOrderlinesVo1(i).IolExpiryDate
                        End If
                        If _Definitions.VibInboundOrderlinesVo1(i).IolQty.HasValue Then
                            drSegmento("IolQty") = _Definitions.VibInboundOrderlinesVo1(i).IolQty
                        End If

                        _InboundOrder.dsDetalle.materiales.AddmaterialesRow(drSegmento)
                    Next

                End If
            End If


            ' dsConsulta is emptied first so rebuilding does not duplicate rows; each row is then
            ' copied value by value, which relies on both tables having identical column order.
            Me.dsConsulta.materiales.Clear()
            drSegmento = Nothing
            For i = 0 To _InboundOrder.dsDetalle.materiales.Count - 1
                drSegmento = dsConsulta.materiales.NewmaterialesRow()
                For j = 0 To _InboundOrder.dsDetalle.materiales.Columns.Count - 1
                    drSegmento(j) = _InboundOrder.dsDetalle.materiales.Item(i)(j)
                Next
                dsConsulta.materiales.AddmaterialesRow(drSegmento)
            Next

            Me.ListView1.Columns.Clear()
            Me.ListView1.Items.Clear()
            ' A zero-width first column sits over SubItems(0), which LoadListView leaves empty, so
            ' grid column k+1 shows data column k.
            Me.ListView1.Columns.Add("X", 0, HorizontalAlignment.Center)
            Dim intContadorNombreColumna As Integer = 0
            Dim strColumna As String = String.Empty
            Dim numEntero As Integer = 0

            'Cargar Columnas
            For contador As Integer = 0 To Me.dsConsulta.materiales.Columns.Count - 1

                strColumna = Me.dsConsulta.materiales.Columns(contador).ToString()

                ' Spaces, slashes and hyphens are removed from the column name before it is used
                ' inside the Compute expression.
                strNombreColumna = strColumna.Replace(" ", "").Replace("/", "_").Replace("-", "_")
                numEntero = 10


                ' Compares the length of the largest value against the name length, times 10; on a
                ' table with no rows Compute returns DBNull, whose text has length 0. The final
                ' width comes from the check below.
                If CInt(Me.dsConsulta.materiales.Compute("max(" & strNombreColumna & ")", "").ToString().Length.ToString()) < CInt(strNombreColumna.Length.ToString()) Then
                    intContadorNombreColumna = CInt(strColumna.Length.ToString()) * numEntero
                Else
                    intContadorNombreColumna = CInt(Me.dsConsulta.materiales.Compute("max(" & strNombreColumna & ")", "").ToString().Length.ToString()) * numEntero
                End If

                ' The three id columns get width 0, which hides them while keeping their values in
                ' the subitems that EliminarSku reads; every other column is 100 wide.
                If strColumna = "MaiId" _
                    Or strColumna = "IolQaStateId" _
                    Or strColumna = "IolId" Then

                    intContadorNombreColumna = 0
                Else
                    intContadorNombreColumna = 100
                End If

                ' The column is keyed by its DataColumn name but shows the caption, such as
                ' "Cantidad" for IolQty. Columns without a caption show their column name.
                Me.ListView1.Columns.Add(Me.dsConsulta.materiales.Columns(contador).ColumnName, intContadorNombreColumna, HorizontalAlignment.Left).Text = Me.dsConsulta.materiales.Columns(contador).Caption()

            Next

            LoadListView()

        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    ''' <summary>
    ''' Adds one grid item per dsConsulta row, with one subitem per column in table order. DBNull
    ''' values become empty text, which EliminarSku relies on to spot unsaved lines by an empty
    ''' IolId.
    ''' </summary>
    Private Sub LoadListView()
        Try
            Dim lvw As ListViewItem = New ListViewItem()

            For contador As Integer = 0 To Me.dsConsulta.materiales.Count - 1
                lvw = New ListViewItem()
                For index As Integer = 0 To Me.dsConsulta.materiales.Columns.Count - 1
                    lvw.SubItems.Add(Me.dsConsulta.materiales.Item(contador)(index).ToString())
                Next
                ListView1.Items.Add(lvw)
            Next

        Catch ex As Exception
            Throw

        End Try

    End Sub

    ''' <summary>
    ''' Handles the Accept menu item by calling Guardar, which runs every check itself; any
    ''' exception it rethrows is shown in a message box.
    ''' </summary>
    Private Sub MitAceptar_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MitAceptar.Click
        Try
            Guardar()
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

End Class
