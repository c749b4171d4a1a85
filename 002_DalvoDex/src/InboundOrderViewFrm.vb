' Lists inbound orders for the current owner and depot in a paged ListView and opens a create or
' edit form for them. Initialize builds the columns of the materiales table once, mirrors them as
' ListView columns, and calls Search, which fills the table from the mobile service and copies
' each row into a ListView item whose sub-item positions MitEditar later reads back by index.
' Skip, Take and EstimateRowCount hold the paging state shared by Search, the range buttons, the
' criteria box and the Load handler. A separate LPN part starts a BackgroundWorker that loads an
' LPN, one page of its items and their count into fields, and the completion handler then adds one
' docked panel per item to PnlDetail. Guardar checks the dynamic combo boxes held in PnlDetail
' from index 8 onward, builds a received quantity from the UOM fields, and asks for confirmation
' twice.
Imports System.ComponentModel
Imports System.Data.SqlServerCe
Imports DalvoDex.BrireRa
Imports LanveTec

Public Class InboundOrderViewFrm

#Region "--Atributos Formulario"

    Private DalvodexAMService As New DalvoDex.BrireRa.DalvodexAMService

    Private RegulatoryDao As New RegulatoryDao

    ''' <summary>
    ''' Holds each panel built by AddLPN or AddRef, keyed by the CountPanel value it was given;
    ''' RefreshLpnItemList empties it together with PnlDetail.
    ''' </summary>
    Private HPanels As New Hashtable

    ''' <summary>
    ''' Next key for HPanels; each AddLPN or AddRef call takes the current value and then increments
    ''' it, and ClearForm sets it back to 0.
    ''' </summary>
    Private CountPanel As Integer = 0

    ''' <summary>
    ''' Offset added to 163 for the Y location that LoadControlsVariables gives each combo box it
    ''' creates.
    ''' </summary>
    Private numPosicionYDefecto As Integer = 21

    ''' <summary>
    ''' LPN code that RefreshLpnItemList stores and the background worker reads for its three
    ''' service calls.
    ''' </summary>
    Private CodeLpn As String

    ''' <summary>
    ''' Cache of item-list values keyed by list id; InitializeField asks the service for a list only
    ''' when its id is not already a key.
    ''' </summary>
    Private AttrubuteLists As New Hashtable

    Private ItemId As Long = 0

    Private InOrderId As Long = 0

    Private Const FetchStart As Integer = 0

    ''' <summary>
    ''' Page length for the LPN item query, and the step that the previous and next LPN range
    ''' buttons move CurrentIndex by.
    ''' </summary>
    Private Const FetchSize As Integer = 5

    Private Const Yes As String = "Y"

    Private Const No As String = "N"

#End Region

    ''' <summary>
    ''' Parent form that BackForm_Action shows again; it is set in Initialize and must be set before
    ''' any back action runs.
    ''' </summary>
    Private _FrmPadre As Form = Nothing

    ''' <summary>
    ''' Guardar enumerates this list to build the comma-separated serial string, so it has to be
    ''' assigned before a save is confirmed.
    ''' </summary>
    Private SerialNumbers As List(Of String)
    Private ItemLine() As String
    ''' <summary>
    ''' Pack size: Guardar multiplies the alternate quantity by it and copies it into
    ''' UomPackingEachValue, which GetFormatQty divides by.
    ''' </summary>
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
    ''' <summary>
    ''' Running received quantity; Guardar adds numAltQty to it, converted by the UOM rules there,
    ''' before it asks for confirmation.
    ''' </summary>
    Private numInboundQty As Decimal = 0
    Private numAltQty As Decimal = 0
    Private UomPackingEachValue As Decimal = 0
    Private EanCode As String = String.Empty

#Region " Inicializar Controles"

    ''' <summary>
    ''' InitBW must run here, before any call to RefreshLpnItemList, because that method starts mBW.
    ''' </summary>
    Public Sub New()

        ' El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        SetResources()

        InitBW()
    End Sub

    Private Sub SetResources()
        Me.Text = My.Resources.MobileLang.AppName
        LblTitle.Text = My.Resources.MobileLang.InboundOrderFrmTitleLbl
    End Sub

    ''' <summary>
    ''' Sets up the form for display each time it is opened: resets labels and dynamic controls,
    ''' keeps the parent for the back action, builds the table and ListView columns, and runs the
    ''' first search with the current criterion and page.
    ''' </summary>
    Public Sub Initialize(ByRef FrmPadre As Form)
        Try
            'Poner Bandera en true
            boolValidandoFechas = True

            'Agregar Pie Fomulario Con Usuario, Formulario
            LblCurrentUser.Text = _Definitions.ctx.TscUser.UsrName
            ' Replaces the resource title that SetResources set in the constructor with a fixed
            ' text.
            LblTitle.Text = "Pedidos de Entrada"

            'Limpiar controles dinámicos 
            ClearLpn()
            ' Removes the dynamic controls from index 8 onward and resets CountPanel, so panels
            ' from an earlier use of the form are dropped.
            ClearForm()

            'Referencia al Formulario Padre
            _FrmPadre = FrmPadre

            LblRange.Text = "0 - 0 de 0"
            lblOrdenamiento.Text = "Por Defecto"

            ' The columns are added only while the table has none, so later Initialize calls reuse
            ' the same schema. Their order fixes the ListView sub-item positions: column i ends up
            ' in SubItems(i + 1), so iboId is SubItems(1) and iboProviderId is SubItems(18), which
            ' is what MitEditar relies on.
            If dsConsulta.materiales.Columns.Count = 0 Then
                dsConsulta.materiales.Columns.Add("iboId", GetType(Long)).Caption = "Pedido"
                dsConsulta.materiales.Columns.Add("iboOrder", GetType(String)).Caption = "Documento"
                dsConsulta.materiales.Columns.Add("prvName", GetType(String)).Caption = "Proveedor"
                dsConsulta.materiales.Columns.Add("iboOrderDate", GetType(DateTime)).Caption = "Fecha Pedido"
                dsConsulta.materiales.Columns.Add("iboState", GetType(String)).Caption = "Estado"
                dsConsulta.materiales.Columns.Add("iboLines", GetType(Long)).Caption = "Lineas"
                dsConsulta.materiales.Columns.Add("iboQty", GetType(Decimal)).Caption = "Unidades"
                dsConsulta.materiales.Columns.Add("iboCreatedBy", GetType(String)).Caption = "Creado por"
                dsConsulta.materiales.Columns.Add("iboCreatedOn", GetType(String)).Caption = "Fecha Creación"

                dsConsulta.materiales.Columns.Add("iolQaStateId", GetType(Long))
                dsConsulta.materiales.Columns.Add("iosDescription", GetType(String))
                dsConsulta.materiales.Columns.Add("iolCreatedDate", GetType(DateTime))
                dsConsulta.materiales.Columns.Add("iolExpiryDate", GetType(DateTime))
                dsConsulta.materiales.Columns.Add("iolLot", GetType(String))

                dsConsulta.materiales.Columns.Add("iboOrder2", GetType(String)) 'Documento 2
                dsConsulta.materiales.Columns.Add("iboPurchaseOrder", GetType(String)) 'Orden Compra
                dsConsulta.materiales.Columns.Add("iboInvoice", GetType(String)) ' Factura
                dsConsulta.materiales.Columns.Add("iboProviderId", GetType(Long)) ' Codigo Proveedor
                dsConsulta.materiales.Columns.Add("iboInboundtypeId", GetType(Long)) ' Codigo Tipo Entrada
                dsConsulta.materiales.Columns.Add("iboServiceDate", GetType(String)) ' Fecha Servicio
                dsConsulta.materiales.Columns.Add("iboNote", GetType(String)) ' Notas
                dsConsulta.materiales.Columns.Add("iboOwnerId", GetType(Long))
                dsConsulta.materiales.Columns.Add("iboDepotId", GetType(Long))
                dsConsulta.materiales.Columns.Add("ibtDescription", GetType(String)) ' Tipo Entrada
                dsConsulta.materiales.Columns.Add("qstName", GetType(String)) 'Estado
                dsConsulta.materiales.Columns.Add("iboModifiedBy", GetType(String))
                dsConsulta.materiales.Columns.Add("iboModifiedOn", GetType(DateTime))

                dsConsulta.materiales.Columns.Add("iboQtyCs", GetType(Decimal))
                dsConsulta.materiales.Columns.Add("iboQtyReceived", GetType(Decimal))
                dsConsulta.materiales.Columns.Add("iboQtyReceivedCs", GetType(Decimal))

            End If

            Dim width As Integer = 0

            Dim factor As Integer = 0
            Dim strObtiene As String = String.Empty

            ' Column 0 is a zero-width placeholder because the first sub-item of each ListViewItem
            ' is the item text, which Search leaves empty; the data columns therefore start at
            ' ListView column 1.
            ListView1.Columns.Clear()
            ListView1.Columns.Add("X", 0, HorizontalAlignment.Center)

            For i As Integer = 0 To dsConsulta.materiales.Columns.Count - 1
                strObtiene = dsConsulta.materiales.Columns.Item(i).ToString
                ' Spaces are removed and slashes and hyphens become underscores so the name can be
                ' used inside the Compute expression.
                strNombreColumna = strObtiene.Replace(" ", "").Replace("/", "_").Replace("-", "_")
                factor = 10
                If CInt(dsConsulta.materiales.Compute("max(" + strNombreColumna + ")", "").ToString().Length.ToString()) < CInt(strNombreColumna.Length.ToString()) Then
                    width = CInt(strObtiene.Length.ToString()) * factor
                Else
                    width = CInt(dsConsulta.materiales.Compute("max(" + strNombreColumna + ")", "").ToString().Length.ToString()) * factor
                End If

                ' Only these nine columns get a visible width of 80; every other column is added
                ' with width 0, so it stays hidden while its value still sits in each item's
                ' sub-items for MitEditar to read.
                If strObtiene = "iboId" Or _
                strObtiene = "iboOrder" Or _
                strObtiene = "prvName" Or _
                strObtiene = "iboOrderDate" Or _
                strObtiene = "iboState" Or _
                strObtiene = "iboLines" Or _
                strObtiene = "iboQty" Or _
                strObtiene = "iboCreatedBy" Or _
                strObtiene = "iboCreatedOn" Then
                    width = 80
                Else
                    width = 0
                End If

                ' The column key is the DataColumn name and the header text is its Caption, which
                ' is why the nine visible columns were given Spanish captions above.
                ListView1.Columns.Add(dsConsulta.materiales.Columns.Item(i).ColumnName, width, HorizontalAlignment.Left).Text = dsConsulta.materiales.Columns.Item(i).Caption
            Next

            ' Loads the page given by strCriteria, Skip and Take, which keep the values they had
            ' the last time the form was used.
            Search()

        Catch ex As Exception
            ' The exception is rethrown to the caller, and the Finally below still clears the
            ' validation flag.
            Throw ex
        Finally
            'Sacar Bandera
            boolValidandoFechas = False
        End Try
    End Sub

#End Region

#Region "--Refescar Lpn"

    ''' <summary>
    ''' Clears the SKU filter that the worker passes to the item list and count queries.
    ''' </summary>
    Private Sub ClearPanel()
        SkuValue = ""
    End Sub

    ''' <summary>
    ''' Builds one header panel for an LPN (code, description and a bottom rule) and docks it at the
    ''' top of PnlDetail. The HPanels key is taken from CountPanel before anything is built, so a
    ''' failure further down still uses up that index.
    ''' </summary>
    Private Sub AddLPN(ByVal o As VinLpnsVo6SDO, Section As String)
        Try
            Dim index As Integer = CountPanel
            CountPanel += 1

            Dim Pnl As New Panel
            Dim lblLPNCwithuation As New Label
            Dim lblLPNDescription As New Label
            Dim bordeInferior As New Label

            Pnl.Controls.Add(lblLPNCwithuation)
            Pnl.Controls.Add(lblLPNDescription)
            Pnl.Controls.Add(bordeInferior)
            Pnl.Dock = System.Windows.Forms.DockStyle.Top
            Pnl.Name = "LpnInfoPnl"
            Pnl.Tag = New DateTime(2013, 8, 23, 12, 8, 2, 907)
            ' Setting Parent adds the panel to PnlDetail's control collection, which is what makes
            ' it appear.
            Pnl.Parent = PnlDetail

            lblLPNCwithuation.Font = New System.Drawing.Font("Tahoma", 8.6!, System.Drawing.FontStyle.Bold)
            lblLPNCwithuation.ForeColor = System.Drawing.Color.DarkBlue
            lblLPNCwithuation.Name = "LpnInfoCodeLblValue"
            lblLPNCwithuation.Text = o.LpnCode

            lblLPNDescription.ForeColor = System.Drawing.Color.Black
            lblLPNDescription.Name = "LpnInfoDescriptionLblValue"
            lblLPNDescription.Text = o.LpsDescription

            bordeInferior.Dock = System.Windows.Forms.DockStyle.Bottom
            bordeInferior.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
            bordeInferior.ForeColor = System.Drawing.Color.DarkGray
            bordeInferior.Name = "LpnInfoLineLbl"
            bordeInferior.Text = "__________________________________"
            bordeInferior.TextAlign = System.Drawing.ContentAlignment.TopCenter

            ' Hashtable.Add throws on an existing key; like any other error in this method, that
            ' is only written to debug output.
            HPanels.Add(index, Pnl)

        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds one panel per LPN item showing SKU, description, quantity and UOM, with a context
    ''' menu whose select entry opens the SKU detail form. The item object is stored in Pnl.Tag so
    ''' MitSelect_Click can get it back from the panel the menu was opened on.
    ''' </summary>
    Private Sub AddRef(ByVal o As VinLpnItemsVo4SDO)
        Try
            Dim index As Integer = CountPanel
            CountPanel += 1


            Dim Pnl As New Panel
            Dim lblRefCode As New Label
            Dim lblRefDesc As New Label
            Dim lblRefCwithuation As New Label
            Dim lblRefBrand As New Label
            Dim bordeInferior As New Label
            Dim cm As New ContextMenu
            Dim mi As New MenuItem
            mi.Text = My.Resources.MobileLang.ViewDetailSkuSelectLbl
            ' Every panel's menu item shares MitSelect_Click, which finds its panel through the
            ' menu's SourceControl rather than through a captured variable.
            AddHandler mi.Click, AddressOf MitSelect_Click
            cm.MenuItems.Add(mi)

            Pnl.Controls.Add(lblRefCode)
            Pnl.Controls.Add(lblRefDesc)
            Pnl.Controls.Add(lblRefCwithuation)
            Pnl.Controls.Add(lblRefBrand)
            Pnl.Controls.Add(bordeInferior)
            Pnl.ContextMenu = cm
            Pnl.Dock = DockStyle.Top
            Pnl.Location = New System.Drawing.Point(0, 0)
            Pnl.Name = "ItemInfoPnl"
            ' MitSelect_Click reads LpnOwnerId, LpnDepotId, LpiId and LpnCode from this tag.
            Pnl.Tag = o
            Pnl.Parent = PnlDetail

            ' 
            ' lblRefCode
            ' 
            lblRefCode.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
            lblRefCode.ForeColor = System.Drawing.Color.DarkBlue
            lblRefCode.Name = "ItemInfoCodeLblValue"
            lblRefCode.Text = o.MaiSku
            ' 
            ' lblRefDesc
            ' 
            lblRefDesc.ForeColor = System.Drawing.Color.Black
            lblRefDesc.Name = "ItemInfoDescriptionLblValue"
            lblRefDesc.Text = o.MaiDescription
            ' 
            ' lblRefCwithuation
            ' 
            lblRefCwithuation.ForeColor = System.Drawing.Color.Black
            lblRefCwithuation.Name = "ItemInfoQtyLblValue"
            ' The quantity is converted to Decimal and then to text, so it is shown in plain
            ' decimal form.
            lblRefCwithuation.Text = CStr(CDec(o.LpiQty))
            ' 
            ' lblRefBrand
            ' 
            lblRefBrand.ForeColor = System.Drawing.Color.Black
            lblRefBrand.Name = "ItemInfoUomLblValue"
            lblRefBrand.Text = o.UomDescription
            ' 
            ' bordeInferior
            ' 
            bordeInferior.Dock = DockStyle.Bottom
            bordeInferior.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
            bordeInferior.ForeColor = System.Drawing.Color.DarkGray
            bordeInferior.Name = "ItemInfoLineLbl"
            bordeInferior.Text = "__________________________________"
            bordeInferior.TextAlign = System.Drawing.ContentAlignment.TopCenter

            HPanels.Add(index, Pnl)

        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub

    Private Sub BtnChild_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub BtnBackChild_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Keeps the first eight controls of PnlDetail and removes the rest, always taking the last one
    ''' so the remaining indexes stay valid. The For bounds are fixed when the loop starts, so
    ''' decrementing limit changes only the removal index: with 11 controls, limit is 10, X runs 8
    ''' to 10, and controls 10, 9 and 8 are removed, leaving 8.
    ''' </summary>
    Private Sub ClearForm()
        If PnlDetail.Controls.Count > 7 Then
            Dim limit = PnlDetail.Controls.Count - 1
            For X As Integer = 8 To limit Step 1
                PnlDetail.Controls.RemoveAt(limit)
                limit = limit - 1
            Next
        End If
        CountPanel = 0
        PnlDetail.Visible = True
    End Sub

    Private Sub MIBackForm_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' No is the default button, so a stray Enter does not leave the form.
        If MessageBox.Show(My.Resources.MobileLang.AppPauseTaskQuestionMessage, _
                              My.Resources.MobileLang.AppMsgBoxConfirmTitle, _
                              MessageBoxButtons.YesNo, _
                              MessageBoxIcon.Question, _
                              MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            BackForm_Action()
        End If
    End Sub

    ''' <summary>
    ''' Brings the parent back to the front. The parent is disabled while it is shown and then
    ''' re-enabled; this form is not hidden or closed here.
    ''' </summary>
    Private Sub BackForm_Action()
        'Habilitar Formulario Padre
        _FrmPadre.Enabled = False
        _FrmPadre.Show()
        _FrmPadre.Enabled = True
        _FrmPadre.BringToFront()
        'Forzar al GC para que libere el recurso de la aplicacion
        GC.Collect()
    End Sub

#End Region

#Region "--Eventos Lpn"

    Private mBW As BackgroundWorker

    ''' <summary>
    ''' The worker reports completion through mBW_RunWorkerCompleted, which runs on the UI thread,
    ''' so the panels are built there rather than in DoWork.
    ''' </summary>
    Private Sub InitBW()
        mBW = New BackgroundWorker()
        AddHandler mBW.RunWorkerCompleted, AddressOf mBW_RunWorkerCompleted
        AddHandler mBW.DoWork, AddressOf mBW_DoWork
        mBW.WorkerReportsProgress = True
        mBW.WorkerSupportsCancellation = True
    End Sub

    ''' <summary>
    ''' Starts an asynchronous reload of one page of LPN items beginning at CurrentIndex. PnlDetail
    ''' is emptied completely here, including the eight controls that ClearForm keeps. The LPN code
    ''' and SKU filter are passed through fields because DoWork reads them. RunWorkerAsync throws
    ''' InvalidOperationException if the worker is still busy with an earlier reload.
    ''' </summary>
    Private Sub RefreshLpnItemList(ByVal CurrentIndex As Integer, ByVal LpnCode As String, Optional ByVal Sku As String = Nothing)
        Cursor.Current = Cursors.WaitCursor
        PnlDetail.Controls.Clear()
        HPanels.Clear()

        Me.CodeLpn = LpnCode

        SkuValue = Sku

        mBW.RunWorkerAsync(CurrentIndex)
    End Sub

    ''' <summary>
    ''' These fields pass results from the worker to the UI: DoWork writes them, and
    ''' RunWorkerCompleted reads them only after DoWork has finished.
    ''' </summary>
    Dim CurrentIndex As Integer
    Dim Lpn As VinLpnsVo6SDO
    Dim LpnItems() As VinLpnItemsVo4SDO
    Dim LpnItemsCount As Long
    Dim SkuValue As String
    Private numDia As Integer = 0
    Private numMes As Integer = 0
    Private numAnio As Integer = 0
    ''' <summary>
    ''' Set to True while Initialize, Guardar and the back action run, and cleared in each one's
    ''' Finally block so it is reset on errors too.
    ''' </summary>
    Private boolValidandoFechas As Boolean = False

    ''' <summary>
    ''' Runs off the UI thread and makes three service calls for the same owner, depot, LPN code and
    ''' SKU filter: the LPN header, one page of FetchSize items starting at the index passed as the
    ''' argument, and the total item count.
    ''' </summary>
    Private Sub mBW_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        Try
            Dim argg As Integer = e.Argument
            CurrentIndex = argg
            Lpn = _Definitions.ServiceMobile.VinLpnsVo6GetList(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, CodeLpn)
            LpnItems = _Definitions.ServiceMobile.VinLpnItemsVo4GetList(CurrentIndex, FetchSize, _Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, CodeLpn, SkuValue)
            LpnItemsCount = _Definitions.ServiceMobile.VinLpnItemsVo4RowCount(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, CodeLpn, SkuValue)
        Catch ex As Exception
            ' An exception raised here is captured by the BackgroundWorker and handed to
            ' RunWorkerCompleted in e.Error instead of reaching the UI thread directly.
            Throw ex
        End Try
    End Sub

    Private Sub mBW_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
        Try
            ' Rethrowing the worker's error sends it to the catch below, which shows it in a
            ' message box.
            If e.Error IsNot Nothing Then Throw e.Error

            ' With no LPN or no item array nothing is added, and the Finally still restores the
            ' cursor.
            If Lpn Is Nothing Then
                Return
            End If

            'Parte Inferior
            If LpnItems Is Nothing Then
                Return
            End If

            For Each L In LpnItems
                AddRef(L)
            Next

            Dim RefCount As Integer = LpnItems.Length

            ' End position of the page just shown: starting at 10 with 3 items gives 13, and a
            ' full page of 5 gives 15.
            Dim CantidadActual As Integer = CurrentIndex + Math.Min(5, RefCount)

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, _
            My.Resources.MobileLang.AppMsgBoxErrorTitle, _
            MessageBoxButtons.OK, _
            MessageBoxIcon.Exclamation, _
            MessageBoxDefaultButton.Button1)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the current page without the SKU filter, and does nothing until an LPN has been
    ''' loaded.
    ''' </summary>
    Private Sub BtnRefreshLpn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Lpn Is Nothing Then
            Exit Sub
        End If

        SkuValue = ""

        RefreshLpnItemList(CurrentIndex, Lpn.LpnCode, Nothing)
    End Sub

    ''' <summary>
    ''' Moves the start back by FetchSize, for example from 10 to 5; Lpn must already be loaded
    ''' because its code is read here.
    ''' </summary>
    Private Sub BtnPreviousRangeLpn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RefreshLpnItemList(CurrentIndex - FetchSize, Lpn.LpnCode, Nothing)
    End Sub

    Private Sub BtnNextRangeLpn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Moves the start forward by FetchSize, for example from 5 to 10, using the code of the
        ' LPN already loaded.
        RefreshLpnItemList(CurrentIndex + FetchSize, Lpn.LpnCode, Nothing)
    End Sub

    Private Sub BtnMoreLpn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub TxtListSkuSearch_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, _
            My.Resources.MobileLang.AppMsgBoxErrorTitle, _
            MessageBoxButtons.OK, _
            MessageBoxIcon.Exclamation, _
            MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the interface of the loaded LPN through the service, but only when its interface state
    ''' is "CI" and the user confirms; any other state gets a not-valid message.
    ''' </summary>
    Private Sub BtnInterface_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If Lpn Is Nothing Then
                Exit Sub
            End If

            If Lpn.LpnInterface = "CI" Then
                If MessageBox.Show(My.Resources.MobileLang.LpnOIAlert, _
                                    My.Resources.MobileLang.AppMsgBoxConfirmTitle, _
                                    MessageBoxButtons.YesNo, _
                                    MessageBoxIcon.Question, _
                                    MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                    Cursor.Current = Cursors.WaitCursor

                    _Definitions.ServiceMobile.LpnOpenInterface(Lpn.LpnId, _Definitions.ctx.TscUser.UsrName)

                    ' The list restarts at index 0. RefreshLpnItemList only starts the worker, so
                    ' the message below can appear before the new panels are built.
                    RefreshLpnItemList(0, Lpn.LpnCode, Nothing)

                    MessageBox.Show(My.Resources.MobileLang.LpnDoItOIAlert, _
                                    My.Resources.MobileLang.AppMsgBoxConfirmTitle, _
                                    MessageBoxButtons.OK, _
                                    MessageBoxIcon.Question, _
                                    MessageBoxDefaultButton.Button2)
                End If
            Else
                MessageBox.Show(My.Resources.MobileLang.LpnOINotValidAlert, _
                                My.Resources.MobileLang.AppMsgBoxConfirmTitle, _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Question, _
                                MessageBoxDefaultButton.Button2)
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, _
                My.Resources.MobileLang.AppMsgBoxErrorTitle, _
                MessageBoxButtons.OK, _
                MessageBoxIcon.Exclamation, _
                MessageBoxDefaultButton.Button1)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Opens a new SKU detail form for the item under the context menu. It walks from the clicked
    ''' MenuItem to its ContextMenu, then to the panel the menu was opened on, and reads the item
    ''' stored in that panel's Tag by AddRef.
    ''' </summary>
    Private Sub MitSelect_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            _Definitions._QueryViewDetailSkuFrm = New QueryViewDetailSkuFrm
            Dim Item As MenuItem = DirectCast(sender, MenuItem)
            Dim CContext As ContextMenu = CType(Item.Parent, ContextMenu)
            Dim SelPanel As Panel = CType(CContext.SourceControl, Panel)
            Dim Tagg As VinLpnItemsVo4SDO = CType(SelPanel.Tag, VinLpnItemsVo4SDO)

            ' Show and Refresh run before Initialize so the detail form is painted before it
            ' starts loading its data.
            _Definitions._QueryViewDetailSkuFrm.Show()
            ' Llamamos a refresh o SPU poner en pausa la inicializacion
            _Definitions._QueryViewDetailSkuFrm.Refresh()
            _Definitions._QueryViewDetailSkuFrm.Initialize(Tagg.LpnOwnerId, Tagg.LpnDepotId, Tagg.LpiId, Tagg.LpnCode)
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub

    Private Sub BtnLpnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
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


    ''' <summary>
    ''' Clears the dynamic controls past index 7 and resets the panel counter so the process can
    ''' start again.
    ''' </summary>
    Private Sub BtnCodigoClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            'Limpiamos Lpn y Reiniciamos Proceso.
            ClearCodigo()
            ClearForm()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Errors from Guardar, including ones it rethrows, are shown here in a message box.
    ''' </summary>
    Private Sub MitAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Guardar()
        Catch ex As Exception
            MessageBox.Show(ex.Message, _
                            "Error", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Information, _
                            MessageBoxDefaultButton.Button1)
        End Try
    End Sub

#Region " Logica Guardar "

    ''' <summary>
    ''' Saves the entry in three stages: check required dynamic combos and collect their values, ask
    ''' the user to confirm, then compute the quantity, confirm it in the shown UOMs, report success
    ''' and clear the form. Each early Return or Exit Sub still runs the Finally, which clears the
    ''' validation flag.
    ''' </summary>
    Private Sub Guardar()
        Try
            Dim MinDate As New DateTime()
            Dim MinDate1 As New DateTime()
            Dim numAux As Decimal = 0
            Dim strCamposch As String = String.Empty
            Dim cboListaDinamicaLbl As LanveTec.ComboBoxControl = Nothing
            Dim Counter As Integer = 0
            Dim aCounter As Integer = 0
            Dim NoPiezas As Integer = 0
            Dim CounterActual As Integer = 0
            Dim MayorQueCero As Integer = 0
            Dim Consecutivo As Integer = 0

            'Poner Bandera en true
            boolValidandoFechas = True

            'Validar Campos Obligatorios
            '---------------------------

            'Localizar el Item 
            'Recorrer los label para localizar el control

            If PnlDetail.Controls.Count > 7 Then
                Dim limit = PnlDetail.Controls.Count - 1
                For X As Integer = 8 To limit Step 1
                    cboListaDinamicaLbl = CType(PnlDetail.Controls(X), LanveTec.ComboBoxControl)
                    ' A required combo with no selected value stops the save, shows its name and
                    ' receives focus.
                    If cboListaDinamicaLbl.Requerido = "Y" Then
                        If String.IsNullOrEmpty(cboListaDinamicaLbl.Combobox.SelectedValue) Then
                            MessageBox.Show("Es necesario ingresar el " & cboListaDinamicaLbl.Nombre & "", _
                                 "Alerta", _
                                 MessageBoxButtons.OK, _
                                 MessageBoxIcon.Warning, _
                                 MessageBoxDefaultButton.Button1)
                            cboListaDinamicaLbl.Focus()
                            Return
                        End If
                    End If

                    ' Pairs are built as id:value with a comma after every pair except the last;
                    ' ids 3 and 5 with values A and B give "3:A,5:B".
                    If limit = X Then
                        strCamposch = strCamposch & cboListaDinamicaLbl.Id & ":" & Convert.ToString(cboListaDinamicaLbl.Combobox.SelectedValue).Trim()
                    Else
                        strCamposch = strCamposch & cboListaDinamicaLbl.Id & ":" & Convert.ToString(cboListaDinamicaLbl.Combobox.SelectedValue).Trim() & ","
                    End If

                Next
            End If

            ' Button2 makes No the default answer.
            Dim dr As DialogResult = MessageBox.Show("Esta seguro que desea confirmar el LPN", _
                             "Confirmación", _
                             MessageBoxButtons.YesNo, _
                             MessageBoxIcon.Question, _
                             MessageBoxDefaultButton.Button2)

            If dr = System.Windows.Forms.DialogResult.Yes Then
                ' Joins the serial numbers with commas and no trailing comma: S1 and S2 give
                ' "S1,S2", and an empty list gives an empty string.
                Dim Sn As String = String.Empty
                For Each s In SerialNumbers
                    If Sn <> String.Empty Then
                        Sn &= ","
                    End If
                    Sn &= s
                Next


                ' When the handling UOM differs from the inbound UOM, the alternate quantity is
                ' added as it is. When they match but the packing UOM differs, it is added as
                ' packs times MaiPackaging: 2 with a pack size of 12 adds 24. When all three
                ' match, nothing is added. numInboundQty is a field and is not reset here, so each
                ' confirmed pass adds to its previous value.
                If UomHandlingId <> UomInboundId Then
                    numInboundQty += numAltQty
                Else
                    If UomInboundId <> UomPackingId Then
                        numInboundQty += numAltQty * MaiPackaging
                    End If
                End If

                ' The quantity is turned into text and parsed back as a nullable Decimal; a
                ' Nothing result is treated as a blank quantity and ends the save.
                Dim numInboundQtyAux As Decimal? = Util.CTypeNDecimal(CStr(numInboundQty))

                If numInboundQtyAux Is Nothing Then
                    MessageBox.Show(My.Resources.MobileLang.TinInventoryTaskLineQtyIsBlank, _
                                My.Resources.MobileLang.AppMsgBoxNotValidAlert, _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Exclamation, _
                                MessageBoxDefaultButton.Button1)
                    Exit Sub
                End If

                UomPackingDescription = UomPackingDescription
                ' GetFormatQty splits the total by UomPackingEachValue, so it gets the pack size
                ' here.
                UomPackingEachValue = MaiPackaging

                Dim Message1 As String = String.Format(My.Resources.MobileLang.TinInventoryTaskRcConfirm, GetFormatQty(numInboundQtyAux))

                If MessageBox.Show(Message1, _
                                   My.Resources.MobileLang.AppMsgBoxConfirmTitle, _
                                   MessageBoxButtons.YesNo, _
                                   MessageBoxIcon.Exclamation, _
                                   MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                    ' Success is reported only after the second confirmation. The form and code
                    ' area are cleared afterwards, and the LPN area only when serial numbers were
                    ' given.
                    MessageBox.Show("Entrada guardada con exito", _
                                    "Alerta", _
                                    MessageBoxButtons.OK, _
                                    MessageBoxIcon.Exclamation, _
                                    MessageBoxDefaultButton.Button1)
                    ClearForm()
                    ClearCodigo()
                    If Sn <> String.Empty Then
                        ClearLpn()
                    End If
                End If

            End If

        Catch ex As Exception
            Throw ex

        Finally

            'Sacar Bandera
            boolValidandoFechas = False

        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Formats a quantity for the confirmation text. When the handling and inbound UOMs match, it
    ''' is the plain amount plus the handling description. Otherwise it is split into whole packs
    ''' and a remainder: 30 with a pack size of 12 gives 2 packs and 6 units, each on its own line,
    ''' and the units line is left out when the remainder is 0. A pack size of 0 makes the Decimal
    ''' division throw DivideByZeroException.
    ''' </summary>
    Private Function GetFormatQty(ByVal Cantidad As Decimal)
        Dim QtyStr As String = String.Empty

        If UomHandlingId = UomInboundId Then
            QtyStr = Cantidad & " " & UomHandlingDescription
        Else
            Dim UomQty As Decimal = Math.Floor(Cantidad / UomPackingEachValue)
            Dim UnitQty As Decimal = Cantidad Mod UomPackingEachValue

            QtyStr = vbLf & UomQty & " " & UomPackingDescription.Trim()
            If UnitQty > 0 Then
                QtyStr = QtyStr & vbLf & UnitQty & " " & UomHandlingDescription
            End If
        End If

        Return QtyStr

    End Function

    ''' <summary>
    ''' Creates seven combo boxes named Codigo_0 through Codigo_6, docks each at the top of
    ''' PnlDetail, and hands each to LoadDataControls before adding it.
    ''' </summary>
    Private Sub LoadControlsVariables()
        Try

            Dim cboListVariables As LanveTec.ComboBoxControl = Nothing
            Dim i As Integer = 0

            While i <= 6
                cboListVariables = New LanveTec.ComboBoxControl
                cboListVariables.Nombre = "Codigo_" & i
                cboListVariables.Label.Text = cboListVariables.Nombre & ":"
                cboListVariables.Dock = DockStyle.Top
                LoadDataControls(cboListVariables)
                cboListVariables.Location = New System.Drawing.Point(0, 163 + numPosicionYDefecto)
                PnlDetail.Controls.Add(cboListVariables)
                i = i + 1
            End While

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub LoadDataControls(ByVal CmbLista As LanveTec.ComboBoxControl)
        Try
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Fetches one page of inbound orders for the current owner, depot and criterion, starting at
    ''' Skip and taking up to Take rows. It rebuilds both the table and the ListView from that page,
    ''' then updates the range label and the next button. Service errors are shown in a message box
    ''' rather than thrown.
    ''' </summary>
    Private Sub Search()
        Try
            Cursor.Current = Cursors.WaitCursor
            _Definitions.VibInboundOrders = _Definitions.ServiceMobile.findVibInboundOrdersVo1Criteria(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, strCriteria, Skip, Take)
            ' Both the table and the ListView are emptied before filling, so only the latest page
            ' is held.
            dsConsulta.materiales.Clear()
            ListView1.Items.Clear()

            Dim dgGenerarRow As ConsultaDataSet.materialesRow = Nothing
            If Not _Definitions.VibInboundOrders Is Nothing Then
                For i As Integer = 0 To _Definitions.VibInboundOrders.Count - 1

                    dgGenerarRow = dsConsulta.materiales.NewmaterialesRow()

                    dgGenerarRow.Item("iboId") = _Definitions.VibInboundOrders(i).IboId
                    dgGenerarRow.Item("iboOrder") = _Definitions.VibInboundOrders(i).IboOrder
                    dgGenerarRow.Item("prvName") = _Definitions.VibInboundOrders(i).PrvName
                    dgGenerarRow.Item("iboOrderDate") = _Definitions.VibInboundOrders(i).IboOrderDate
                    dgGenerarRow.Item("iboState") = _Definitions.VibInboundOrders(i).IboState
                    dgGenerarRow.Item("iboLines") = _Definitions.VibInboundOrders(i).IboLines
                    dgGenerarRow.Item("iboQty") = _Definitions.VibInboundOrders(i).IboQty
                    dgGenerarRow.Item("iboCreatedBy") = _Definitions.VibInboundOrders(i).IboCreatedBy
                    ' The creation and service dates are stored as dd/MM/yyyy text, which is why
                    ' those two columns are typed String.
                    dgGenerarRow.Item("iboCreatedOn") = _Definitions.VibInboundOrders(i).IboCreatedOn.Value.ToString("dd/MM/yyyy")

                    dgGenerarRow.Item("iboOwnerId") = _Definitions.VibInboundOrders(i).IboOwnerId
                    dgGenerarRow.Item("iboDepotId") = _Definitions.VibInboundOrders(i).IboDepotId

                    dgGenerarRow.Item("iboOrder2") = _Definitions.VibInboundOrders(i).IboOrder2
                    dgGenerarRow.Item("iboPurchaseOrder") = _Definitions.VibInboundOrders(i).IboPurchaseOrder
                    dgGenerarRow.Item("iboInvoice") = _Definitions.VibInboundOrders(i).IboInvoice
                    dgGenerarRow.Item("iboProviderId") = _Definitions.VibInboundOrders(i).IboProviderId
                    dgGenerarRow.Item("iboInboundtypeId") = _Definitions.VibInboundOrders(i).IboInboundtypeId
                    dgGenerarRow.Item("ibtDescription") = _Definitions.VibInboundOrders(i).IbtDescription
                    dgGenerarRow.Item("iboServiceDate") = _Definitions.VibInboundOrders(i).IboServiceDate.Value.ToString("dd/MM/yyyy")
                    dgGenerarRow.Item("iboNote") = _Definitions.VibInboundOrders(i).IboNote
                    dgGenerarRow.Item("iosDescription") = _Definitions.VibInboundOrders(i).IosDescription

                    dgGenerarRow.Item("iboModifiedBy") = _Definitions.VibInboundOrders(i).IboModifiedBy
                    dgGenerarRow.Item("iboModifiedOn") = _Definitions.VibInboundOrders(i).IboModifiedOn

                    dgGenerarRow.Item("iboQtyCs") = _Definitions.VibInboundOrders(i).IboQtyCs
                    dgGenerarRow.Item("iboQtyReceived") = _Definitions.VibInboundOrders(i).IboQtyReceived
                    ' IIf evaluates both arguments, and the received cases quantity is stored as 0
                    ' when the service returns Nothing for it.
                    dgGenerarRow.Item("iboQtyReceivedCs") = IIf(_Definitions.VibInboundOrders(i).IboQtyReceivedCs Is Nothing, 0, _Definitions.VibInboundOrders(i).IboQtyReceivedCs)

                    dsConsulta.materiales.AddmaterialesRow(dgGenerarRow)
                Next

                If _Definitions.VibInboundOrders.Count > 0 Then
                    ' Each new ListViewItem starts with one empty sub-item, its text, so table
                    ' column i lands in SubItems(i + 1), matching the hidden column 0 added in
                    ' Initialize.
                    Dim lvItem As New ListViewItem
                    For row As Integer = 0 To dsConsulta.materiales.Count - 1
                        lvItem = New ListViewItem
                        For col As Integer = 0 To dsConsulta.materiales.Columns.Count - 1
                            lvItem.SubItems.Add(dsConsulta.materiales(row)(col).ToString)
                        Next
                        ListView1.Items.Add(lvItem)
                    Next

                    ' EstimateRowCount counts the rows up to the end of the page just loaded, plus
                    ' one when the page is full, so that a further page can be requested. For
                    ' example, Skip = 1 with 7 rows shows "1 al 7 de 7".
                    EstimateRowCount = (Skip - 1) + ListView1.Items.Count + If(ListView1.Items.Count >= Take, 1, 0)

                    ' With Take 20, a first page of 20 rows gives an estimate of 21, the label "1
                    ' al 20 de 21", and an enabled next button because 21 <= 21. A page at Skip 21
                    ' with 5 rows gives 25, the label "21 al 25 de 25", and a disabled next button
                    ' because 41 > 25.
                    If Skip = 1 Then
                        LblRange.Text = String.Format("{0} al {1} de {2}", Skip, Math.Min(Take, EstimateRowCount), EstimateRowCount)
                    Else
                        LblRange.Text = String.Format("{0} al {1} de {2}", Skip, Math.Min(Skip + Take - 1, EstimateRowCount), EstimateRowCount)
                    End If
                    BtnNextRange.Enabled = ((Skip + Take) <= EstimateRowCount)
                End If
            Else
                ' This message appears only when the service returns Nothing. An empty list shows
                ' no message and leaves the range label and buttons as they were.
                MessageBox.Show("No hay datos para el filtro seleccionado", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End If

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        Finally

            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Fills a combo from a cached item list, choosing the value shown by IlvDescription and stored
    ''' as IlvId. FieldListId must have a value, because .Value throws InvalidOperationException on
    ''' Nothing.
    ''' </summary>
    Private Sub InitializeField(ByRef LblField As Label, _
                                ByRef CmbField As LanveTec.ComboBoxControl, _
                                FieldLabel As String, _
                                FieldListId As Long?)

        LblField.Text = FieldLabel

        If Not (AttrubuteLists.ContainsKey(FieldListId.Value)) Then
            'cargamos la lista
            AttrubuteLists.Item(FieldListId) = _Definitions.ServiceMobile.TmtItemlistValuesGetByList(FieldListId.Value)
        End If

        Dim Lista As DalvoDex.BrireRa.TmtItemlistValuesVOSDO() = DirectCast(AttrubuteLists.Item(FieldListId.Value), DalvoDex.BrireRa.TmtItemlistValuesVOSDO())

        CmbField.Combobox.DataSource = Lista.ToArray
        CmbField.Combobox.DisplayMember = "IlvDescription"
        CmbField.Combobox.ValueMember = "IlvId"


        ' A non-zero label value takes precedence over the default value; 0 in either means it is
        ' not set, so with both at 0 no selection is made.
        If Not CmbField.ValorEtiqueta = 0 Then
            CmbField.Combobox.SelectedValue = CmbField.ValorEtiqueta
        Else
            If Not CmbField.ValorPorDefecto = 0 Then
                CmbField.Combobox.SelectedValue = CmbField.ValorPorDefecto
            End If
        End If

        ' A read-only "Y" flag disables only the inner combo box, so the control stays visible
        ' with its value.
        If CmbField.SoloLectura = "Y" Then
            CmbField.Combobox.Enabled = False
        End If
        CmbField.Visible = True
    End Sub

#End Region

    ''' <summary>
    ''' Returns to the parent without asking, unlike MIBackForm_Click, with the validation flag
    ''' raised while it runs.
    ''' </summary>
    Private Sub MitAtras_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MitAtras.Click
        Try
            'Poner Bandera en true
            boolValidandoFechas = True

            BackForm_Action()
        Catch ex As Exception
            MessageBox.Show(ex.Message, _
                  My.Resources.MobileLang.AppMsgBoxErrorTitle, _
                  MessageBoxButtons.OK, _
                  MessageBoxIcon.Exclamation, _
                  MessageBoxDefaultButton.Button1)
        Finally
            'Sacar Bandera
            boolValidandoFechas = False
        End Try
    End Sub

    ''' <summary>
    ''' Exit Try leaves the block at once, and the Finally still runs, so the flag and the cursor
    ''' are always reset when this is called.
    ''' </summary>
    Private Sub CerrarLpn()
        Try

            'Ajuste Descripcion
            'Inbound : Si el LPN contiene una referencia que maneja N-U-M o E-M-A pedir el serial number siempre. 
            'Si graba la tarea retirar marca de obligatorio aun cuando este parametrizado.
            Exit Try
        Catch Ex As Exception
            Cursor.Current = Cursors.Default
            Throw Ex
        Finally
            'Sacar Bandera
            boolValidandoFechas = False
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Starts paging at row 1 with no estimate yet and both range buttons disabled until a search
    ''' has loaded a page.
    ''' </summary>
    Private Sub InboundOrderViewFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Skip = 1
            EstimateRowCount = 0
            BtnPreviousRange.Enabled = False
            BtnNextRange.Enabled = False
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub

#Region "--Atributos Formulario--"

    Private strNombreColumna As String = ""
    Private strCriteria As String = String.Empty
    ''' <summary>
    ''' One-based start row of the current page; it moves by Take and is set back to 1 on a new
    ''' criterion.
    ''' </summary>
    Private Skip As Integer = 1
    ''' <summary>
    ''' Page size passed to the service, also used to decide whether another page may exist.
    ''' </summary>
    Private Take As Integer = 20
    ''' <summary>
    ''' Row count estimated by Search from the page just loaded; the next button uses it to decide
    ''' whether Skip + Take is still within range.
    ''' </summary>
    Private EstimateRowCount As Long = 0
    Private _InboundOrder As InboundOrder = Nothing

    ''' <summary>
    ''' Enter turns the typed text into the search criterion, clears the box, and restarts at the
    ''' first page.
    ''' </summary>
    Private Sub txtCriteria_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCriteria.KeyUp
        Try
            If e.KeyCode = Keys.Enter Then
                strCriteria = txtCriteria.Text
                txtCriteria.Text = String.Empty
                Skip = 1
                Search()

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Moves back one page only when that stays at or above row 1: Skip 41 becomes 21, while Skip 1
    ''' stays 1 and no search is made. Both buttons are then enabled from the new Skip.
    ''' </summary>
    Private Sub BtnPreviousRange_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPreviousRange.Click
        Try

            If Skip - Take >= 1 Then
                Skip = Skip - Take
                Search()
            End If
            BtnPreviousRange.Enabled = ((Skip - Take) >= 1)
            BtnNextRange.Enabled = ((Skip + Take) <= EstimateRowCount)
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Moves forward only when the next start is within the estimate: Skip 1 with an estimate of 21
    ''' becomes 21 and searches, while an estimate of 20 keeps Skip at 1.
    ''' </summary>
    Private Sub BtnNextRange_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnNextRange.Click
        Try
            If Skip + Take <= EstimateRowCount Then
                Skip = Skip + Take
                Search()
            End If
            BtnPreviousRange.Enabled = ((Skip - Take) >= 1)
            BtnNextRange.Enabled = ((Skip + Take) <= EstimateRowCount)
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Reuses a single create form kept in _Definitions, creating it only on first use, and opens
    ''' it in add mode with no order. The list is reloaded only when the dialog returns OK.
    ''' </summary>
    Private Sub MitAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MitAgregar.Click
        Try
            If _Definitions._InboundOrderCreateFrm Is Nothing Then
                _Definitions._InboundOrderCreateFrm = New InboundOrderCreateFrm
            End If
            _Definitions._InboundOrderCreateFrm.Initialize(Me, True, Nothing)
            If _Definitions._InboundOrderCreateFrm.ShowDialog = DialogResult.OK Then
                Search()
            End If
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the selected row into an InboundOrder by fixed sub-item positions, following column i
    ''' at SubItems(i + 1): 1 is iboId for Pedido, 2 is iboOrder for Documento, 3 is prvName, and 18
    ''' and 19 are the provider and inbound type ids. Text that CLng cannot convert throws, and the
    ''' catch shows the message.
    ''' </summary>
    Private Sub MitEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MitEditar.Click
        Try
            If ListView1.SelectedIndices.Count > 0 Then
                _InboundOrder = New InboundOrder
                _InboundOrder.CodigoEstado = ListView1.Items(ListView1.SelectedIndices(0)).SubItems(10).Text
                _InboundOrder.CodigoProveedor = CLng(ListView1.Items(ListView1.SelectedIndices(0)).SubItems(18).Text)
                _InboundOrder.CodigoTipoEntrada = CLng(ListView1.Items(ListView1.SelectedIndices(0)).SubItems(19).Text)
                _InboundOrder.Documento = ListView1.Items(ListView1.SelectedIndices(0)).SubItems(2).Text
                _InboundOrder.Estado = ListView1.Items(ListView1.SelectedIndices(0)).SubItems(11).Text
                _InboundOrder.Factura = ListView1.Items(ListView1.SelectedIndices(0)).SubItems(17).Text
                _InboundOrder.FechaPedido = ListView1.Items(ListView1.SelectedIndices(0)).SubItems(9).Text
                _InboundOrder.FechaServicio = ListView1.Items(ListView1.SelectedIndices(0)).SubItems(20).Text
                _InboundOrder.Lineas = ListView1.Items(ListView1.SelectedIndices(0)).SubItems(6).Text
                _InboundOrder.Notas = ListView1.Items(ListView1.SelectedIndices(0)).SubItems(21).Text
                _InboundOrder.OrdenCompra = ListView1.Items(ListView1.SelectedIndices(0)).SubItems(16).Text
                _InboundOrder.Pedido = CLng(ListView1.Items(ListView1.SelectedIndices(0)).SubItems(1).Text)
                _InboundOrder.Proveedor = ListView1.Items(ListView1.SelectedIndices(0)).SubItems(3).Text
                _InboundOrder.RefCliente = ListView1.Items(ListView1.SelectedIndices(0)).SubItems(15).Text
            End If
            ' The form opens in edit mode even with no selection; _InboundOrder then keeps
            ' whatever order was last selected, or Nothing if none was.
            If _Definitions._InboundOrderCreateFrm Is Nothing Then _Definitions._InboundOrderCreateFrm = New InboundOrderCreateFrm
            _Definitions._InboundOrderCreateFrm.Initialize(Me, False, _InboundOrder)
            If _Definitions._InboundOrderCreateFrm.ShowDialog = DialogResult.OK Then Search()
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

#End Region

End Class
