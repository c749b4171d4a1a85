' Confirms one picking line on a handheld form. Initialize copies the SKU, description and ordered
' quantity from a list row passed in by the caller. The user then scans a source LPN, an optional
' destination LPN and a confirmed quantity, and Guardar sends them to
' ServiceMobile.processPickingLineUfn together with three IDs read from the same row. Pressing
' Enter moves focus from origin to destination (when visible) to quantity, and Enter on quantity
' saves. A BackgroundWorker fetches an LPN and a page of its items off the UI thread, and its
' completion handler then draws one panel per item into PnlDetail.
Imports DalvoDex.My.Resources
Imports LanveTec
Imports DalvoDex.BrireRa
Imports DalvoDex.RegulatoryCatalog
Imports System.ComponentModel


Public Class PickingOrderCreateBookingFrm

    Private DalvodexAMService As New DalvodexAMService
    Private RegulatoryDao As New RegulatoryDao
    ''' <summary>
    ''' Maps a sequence number taken from CountPanel to each generated panel. CountPanel only grows
    ''' and this table is cleared on every refresh, so Hashtable.Add never receives a repeated key.
    ''' </summary>
    Private HPanels As New Hashtable
    Private CountPanel As Integer = 0
    ''' <summary>
    ''' Added to 163 in LoadControlsVariables, giving a y position of 184 for each generated combo
    ''' control.
    ''' </summary>
    Private numPosicionYDefecto As Integer = 21
    Private CodeLpn As String
    ''' <summary>
    ''' Caches item list values by list id, so InitializeField calls the service at most once per
    ''' list.
    ''' </summary>
    Private AttrubuteLists As New Hashtable
    Private ItemId As Long = 0
    Private InOrderId As Long = 0

#Region " GRID DATA"

    ''' <summary>
    ''' Lower bound for the previous-page button, so paging never requests a negative start row.
    ''' </summary>
    Private Const FetchStart As Integer = 0
    ''' <summary>
    ''' Number of LPN items requested per page and used to step CurrentIndex forward or back.
    ''' </summary>
    Private Const FetchSize As Integer = 5
    ''' <summary>
    ''' Start row of the page last fetched, written by mBW_DoWork and read by the paging buttons.
    ''' </summary>
    Private CurrentIndex As Integer

#End Region

    ''' <summary>
    ''' Compared against ComboBoxControl.SoloLectura to decide whether a field is locked.
    ''' </summary>
    Private Const Yes As String = "Y"
    Private Const No As String = "N"
    Private _FrmPadre As System.Windows.Forms.Form = Nothing

#Region " Serialize and Marketing info "
    Private SerialNumbers As List(Of String)
    Private ItemLine As String()

    Private MaiPackaging As Decimal = 0.0

    Private UomHandlingId As String = String.Empty
    Private UomHandlingDescription As String = String.Empty

    Private UomInboundId As String = String.Empty
    Private UomInboundDescription As String = String.Empty
    Private UomInboundEachValue As Decimal = 0.0

    Private UomPackingId As String = String.Empty
    Private UomPackingDescription As String = String.Empty

    Private MaiSerialNumber As String = String.Empty
    Private MaiLot As String = String.Empty
    Private MaiCreatedDate As String = String.Empty
    Private MaiExpiryDate As String = String.Empty
    Private MaiWeighing As String = String.Empty
    Private numInboundQty As Decimal = 0.0
    Private numAltQty As Decimal = 0.0
    Private UomPackingEachValue As Decimal = 0.0
    Private EanCode As String = String.Empty

#End Region

    Private _boolCreate As Boolean = True
    Private _InboundOrder As InboundOrder = New InboundOrder
    Private numIboOrder As Long = 0


    ''' <summary>
    ''' The picking-list row being confirmed. Initialize reads sub-items 4 to 6 from it for display,
    ''' and Guardar reads sub-items 1 to 3 as numeric IDs, so the row needs at least seven
    ''' sub-items.
    ''' </summary>
    Private LvItem As ListViewItem = Nothing

#Region "BackGround Worker"

    Private mBW As BackgroundWorker

#End Region
    ''' <summary>
    ''' Written on the worker thread by mBW_DoWork and read on the UI thread in
    ''' mBW_RunWorkerCompleted and the LPN buttons.
    ''' </summary>
    Private Lpn As VinLpnsVo6SDO
    Private LpnItems() As VinLpnItemsVo4SDO
    Private LpnItemsCount As Long
    Private SkuValue As String

    Private numDia As Integer = 0
    Private numMes As Integer = 0
    Private numAnio As Integer = 0
    ''' <summary>
    ''' Raised while Initialize and the exit confirmation run, and lowered again in their Finally
    ''' blocks and in Guardar and CerrarLpn.
    ''' </summary>
    Private boolValidandoFechas As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run first because SetResources writes to designer-created labels.
    ''' InitBW also runs here, so the worker exists before any refresh can start it.
    ''' </summary>
    Public Sub New()
        ' Llamada necesaria para el diseñador.
        Me.InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        SetResources()
        InitBW()
    End Sub


    Private Sub SetResources()
        Me.Text = MobileLang.AppName
        LblTitle.Text = MobileLang.InboundOrderFrmTitleLbl


    End Sub

    ''' <summary>
    ''' Must be called before the form is shown. It resets the entry boxes, fills the header labels
    ''' from the row and keeps the caller's form. Exceptions are rethrown to the caller, and the
    ''' Finally block still restores the cursor and the flag.
    ''' </summary>
    Public Sub Initialize(ByRef FrmPadre As Form, ByVal LvItem As ListViewItem)
        Try
            Cursor.Current = Cursors.WaitCursor
            Me.LvItem = LvItem
            Me.numIboOrder = 0

            boolValidandoFechas = True

            Me.LblCurrentUser.Text = ctx.TscUser.UsrName
            Me.LblTitle.Text = "Alistamiento"

            ' The form instance can be reused for several rows, so values left from the previous
            ' line are cleared before the new row is shown.
            Me.ClearLpn()
            Me.ClearForm()

            lblSku.Text = LvItem.SubItems(4).Text.ToString
            lblDescripcion.Text = LvItem.SubItems(5).Text.ToString
            lblCantidadPedida.Text = LvItem.SubItems(6).Text.ToString

            Me._FrmPadre = FrmPadre
        Catch ex As Exception
            Throw ex
        Finally
            boolValidandoFechas = False
            Cursor.Current = Cursors.Default
        End Try

    End Sub


    Private Sub ClearPanel()
        SkuValue = ""

    End Sub

    ''' <summary>
    ''' Builds a header panel for one LPN, with a code label, a description label and a separator
    ''' line. It reserves its own key from CountPanel before creating any control.
    ''' </summary>
    Private Sub AddLPN(ByVal o As VinLpnsVo6SDO, ByVal Section As String)

        Dim PanelCounter As Integer
        Dim GroupLabelC, GroupLabelD, GroupLabelL As Label
        Dim GroupPanel As Panel
        Try
            PanelCounter = Me.CountPanel
            Me.CountPanel = Me.CountPanel + 1


            GroupPanel = New Panel
            GroupLabelC = New Label
            GroupLabelD = New Label
            GroupLabelL = New Label


            GroupPanel.Controls.Add(GroupLabelC)
            GroupPanel.Controls.Add(GroupLabelD)
            GroupPanel.Controls.Add(GroupLabelL)

            GroupPanel.Dock = DockStyle.Top
            GroupPanel.Name = "LpnInfoPnl"
            GroupPanel.Tag = New Date(2013, 8, 23, 12, 8, 2, 907)
            ' Setting Parent is what places the panel inside PnlDetail; no explicit Controls.Add
            ' is done there.
            GroupPanel.Parent = Me.PnlDetail

            GroupLabelC.Font = New Font("Tahoma", 8.6!, FontStyle.Bold)
            GroupLabelC.ForeColor = Color.DarkBlue
            GroupLabelC.Name = "LpnInfoCodeLblValue"
            GroupLabelC.Text = o.LpnCode

            GroupLabelD.ForeColor = Color.Black
            GroupLabelD.Name = "LpnInfoDescriptionLblValue"
            GroupLabelD.Text = o.LpsDescription

            GroupLabelL.Dock = DockStyle.Bottom
            GroupLabelL.Font = New Font("Tahoma", 9.0!, FontStyle.Bold)
            GroupLabelL.ForeColor = Color.DarkGray
            GroupLabelL.Name = "LpnInfoLineLbl"
            GroupLabelL.Text = "__________________________________"
            GroupLabelL.TextAlign = ContentAlignment.TopCenter

            ' Any failure while building the panel, including a key clash here, is caught below
            ' and only written to debug output, so the user sees no error.
            Me.HPanels.Add(PanelCounter, GroupPanel)
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Builds one panel per LPN item, showing SKU, description, quantity and unit. Each panel gets
    ''' its own context menu whose single option opens the SKU detail view through MitSelect_Click.
    ''' </summary>
    Private Sub AddRef(ByVal o As VinLpnItemsVo4SDO)
        Dim PanelCounter As Integer
        Dim GroupLabelC, GroupLabelD, GroupLabelL, GroupLabelQty, GroupLabelUom As Label
        Dim GroupPanel As Panel

        Try
            PanelCounter = Me.CountPanel
            Me.CountPanel = Me.CountPanel + 1

            GroupPanel = New Panel
            GroupLabelD = New Label
            GroupLabelQty = New Label
            GroupLabelC = New Label
            GroupLabelUom = New Label
            GroupLabelL = New Label

            Dim menu As ContextMenu = New ContextMenu()
            Dim menuOption As MenuItem = New MenuItem()

            menuOption.Text = MobileLang.ViewDetailSkuSelectLbl
            AddHandler menuOption.Click, AddressOf MitSelect_Click
            menu.MenuItems.Add(menuOption)

            GroupPanel.Controls.Add(GroupLabelC)
            GroupPanel.Controls.Add(GroupLabelD)
            GroupPanel.Controls.Add(GroupLabelQty)
            GroupPanel.Controls.Add(GroupLabelUom)
            GroupPanel.Controls.Add(GroupLabelL)

            GroupPanel.ContextMenu = menu
            GroupPanel.Dock = DockStyle.Top
            GroupPanel.Location = New Point(0, 0)
            GroupPanel.Name = "ItemInfoPnl"
            ' The item object is kept on the panel so MitSelect_Click can recover it from the
            ' menu's source control.
            GroupPanel.Tag = o
            GroupPanel.Parent = Me.PnlDetail

            GroupLabelC.Font = New Font("Tahoma", 8.0!, FontStyle.Bold)
            GroupLabelC.ForeColor = Color.DarkBlue
            GroupLabelC.Name = "ItemInfoCodeLblValue"
            GroupLabelC.Text = o.MaiSku

            GroupLabelD.ForeColor = Color.Black
            GroupLabelD.Name = "ItemInfoDescriptionLblValue"
            GroupLabelD.Text = o.MaiDescription

            GroupLabelQty.ForeColor = Color.Black
            GroupLabelQty.Name = "ItemInfoQtyLblValue"
            ' LpiQty is assigned to a String property and is converted implicitly for display.
            GroupLabelQty.Text = o.LpiQty

            GroupLabelUom.ForeColor = Color.Black
            GroupLabelUom.Name = "ItemInfoUomLblValue"
            GroupLabelUom.Text = o.UomDescription

            GroupLabelL.Dock = DockStyle.Bottom
            GroupLabelL.Font = New Font("Tahoma", 8.0!, FontStyle.Bold)
            GroupLabelL.ForeColor = Color.DarkGray
            GroupLabelL.Name = "ItemInfoLineLbl"
            GroupLabelL.Text = "__________________________________"
            GroupLabelL.TextAlign = ContentAlignment.TopCenter

            Me.HPanels.Add(PanelCounter, GroupPanel)
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try


    End Sub

    Private Sub BtnChild_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub BtnBackChild_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Empties the three entry boxes. Guardar calls this after a successful save so the next line
    ''' starts blank.
    ''' </summary>
    Private Sub ClearForm()
        txtCantidadConfirmada.Text = String.Empty
        txtLpnDestino.Text = String.Empty
        txtLpnOrigen.Text = String.Empty

    End Sub

    ''' <summary>
    ''' Button2 (No) is the default, so an accidental Enter on the dialog keeps the form open.
    ''' </summary>
    Private Sub MIBackForm_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MitAtras.Click
        If MessageBox.Show("Esta seguro que desea salir", MobileLang.AppMsgBoxConfirmTitle _
                            , MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            Me.BackForm_Action(True)
        End If
    End Sub

    ''' <summary>
    ''' Setting DialogResult closes the form when it was shown modally and returns Cancel to the
    ''' caller.
    ''' </summary>
    Private Sub BackForm_Action(ByVal IsPause As Boolean)
        Me.DialogResult = DialogResult.Cancel
    End Sub


    ''' <summary>
    ''' The handlers are attached once here. DoWork runs on a pool thread and RunWorkerCompleted
    ''' runs back on the UI thread.
    ''' </summary>
    Private Sub InitBW()
        Me.mBW = New System.ComponentModel.BackgroundWorker()
        AddHandler Me.mBW.RunWorkerCompleted, AddressOf Me.mBW_RunWorkerCompleted
        AddHandler Me.mBW.DoWork, AddressOf Me.mBW_DoWork
        Me.mBW.WorkerReportsProgress = True
        Me.mBW.WorkerSupportsCancellation = True

    End Sub
    ''' <summary>
    ''' Clears the drawn panels and the panel table first, stores the LPN code and SKU filter for
    ''' the worker, then starts the fetch. Calling this again while a fetch is still running makes
    ''' RunWorkerAsync throw InvalidOperationException.
    ''' </summary>
    Private Sub RefreshLpnItemList(ByVal CurrentIndex As Integer, ByVal LpnCode As String, Optional ByVal Sku As String = Nothing)
        Cursor.Current = Cursors.WaitCursor

        Me.PnlDetail.Controls.Clear()
        Me.HPanels.Clear()
        Me.CodeLpn = LpnCode
        Me.SkuValue = Sku
        Me.mBW.RunWorkerAsync(CurrentIndex)


    End Sub

    ''' <summary>
    ''' Makes only service calls and writes fields; no control is touched here. An exception thrown
    ''' here reaches RunWorkerCompleted through e.Error instead of escaping.
    ''' </summary>
    Private Sub mBW_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        Try
            Dim StartIndex As Integer = CInt(e.Argument)
            ' Records the requested start row, so the paging buttons step from the page actually
            ' requested.
            Me.CurrentIndex = StartIndex

            Me.Lpn = ServiceMobile.VinLpnsVo6GetList(ctx.TmtOwner.OwnId, ctx.TmtDepot.DptId, CodeLpn)
            ' Fetches at most FetchSize items from CurrentIndex onward, filtered by SkuValue when
            ' one is set.
            Me.LpnItems = ServiceMobile.VinLpnItemsVo4GetList(CurrentIndex, FetchSize, ctx.TmtOwner.OwnId, ctx.TmtDepot.DptId, CodeLpn, SkuValue)
            Me.LpnItemsCount = ServiceMobile.VinLpnItemsVo4RowCount(ctx.TmtOwner.OwnId, ctx.TmtDepot.DptId, CodeLpn, SkuValue)

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Rethrows a worker error into the inner Catch so it is shown as a message. It draws nothing
    ''' when no LPN or no item array came back.
    ''' </summary>
    Private Sub mBW_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
        Try

            Dim Index As Integer
            Dim Max As Integer
            Try

                If e.Error IsNot Nothing Then
                    Throw e.Error
                End If
                If Me.Lpn Is Nothing Then
                    Exit Try
                End If
                If Me.LpnItems Is Nothing Then
                    Exit Try

                End If

                For Each li As VinLpnItemsVo4SDO In Me.LpnItems

                    AddRef(li)
                Next

                ' Index is the row after the last one drawn. For example, CurrentIndex 10 with 3
                ' items returned gives 10 + Min(5, 3) = 13.
                Max = Me.LpnItems.Length
                Index = CurrentIndex + Math.Min(FetchSize, Max)

            Catch ex As Exception
                Cursor.Current = Cursors.Default
                MessageBox.Show(ex.Message, MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)

            End Try
        Finally
            Cursor.Current = Cursors.Default

        End Try
    End Sub


    ''' <summary>
    ''' Drops any SKU filter and reloads the same page, but only once an LPN has been loaded.
    ''' </summary>
    Private Sub BtnRefreshLpn_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        If Me.Lpn Is Nothing Then
        Else
            Me.SkuValue = ""
            Me.RefreshLpnItemList(Me.CurrentIndex, Me.Lpn.LpnCode)
        End If

    End Sub

    ''' <summary>
    ''' Steps back one page, clamped at FetchStart. For example, CurrentIndex 3 gives Max(0, 3 - 5)
    ''' = 0. This needs Lpn to be loaded, since its code is read here.
    ''' </summary>
    Private Sub BtnPreviousRangeLpn_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.RefreshLpnItemList(Math.Max(FetchStart, Me.CurrentIndex - FetchSize), Me.Lpn.LpnCode)
    End Sub

    ''' <summary>
    ''' Steps forward one page. For example, CurrentIndex 5 gives 10.
    ''' </summary>
    Private Sub BtnNextRangeLpn_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.RefreshLpnItemList(Me.CurrentIndex + FetchSize, Me.Lpn.LpnCode)
    End Sub

    Private Sub BtnMoreLpn_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TxtListSkuSearch_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Windows.Forms.Keys.Enter Then


            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)

        End Try
    End Sub

    ''' <summary>
    ''' Opening the interface is offered only when the LPN's interface state is "CI", and only after
    ''' a Yes confirmation. After the service call the list is reloaded from row 0; any other state
    ''' just shows the not-valid notice.
    ''' </summary>
    Private Sub BtnInterface_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If Me.Lpn Is Nothing Then
                Exit Try
            End If

            If Me.Lpn.LpnInterface = "CI" Then
                If MessageBox.Show(MobileLang.LpnOIAlert, MobileLang.AppMsgBoxConfirmTitle _
                    , MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                    Cursor.Current = Cursors.WaitCursor
                    ServiceMobile.LpnOpenInterface(Me.Lpn.LpnId, ctx.TscUser.UsrName)
                    ' The reload runs asynchronously, so the completion message below can appear
                    ' before the item panels are rebuilt.
                    Me.RefreshLpnItemList(0, Me.Lpn.LpnCode)
                    MessageBox.Show(MobileLang.LpnDoItOIAlert, MobileLang.AppMsgBoxConfirmTitle _
                     , MessageBoxButtons.OK, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                End If

            Else
                MessageBox.Show(MobileLang.LpnOINotValidAlert, MobileLang.AppMsgBoxConfirmTitle _
                 , MessageBoxButtons.OK, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            End If


        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        Finally
            Cursor.Current = Cursors.Default

        End Try
    End Sub

    ''' <summary>
    ''' Walks from the clicked MenuItem to its ContextMenu, then to the Panel the menu was opened
    ''' on, then to that panel's Tag. It opens a new detail form for that item, showing it before
    ''' Initialize loads the item data.
    ''' </summary>
    Private Sub MitSelect_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try


            _QueryViewDetailSkuFrm = New QueryViewDetailSkuFrm

            Dim menuItemSelect As MenuItem = CType(sender, MenuItem)
            Dim menu As ContextMenu = CType(menuItemSelect.Parent, ContextMenu)
            Dim Panel As Panel = CType(menu.SourceControl, Panel)

            Dim item As VinLpnItemsVo4SDO = CType(Panel.Tag, VinLpnItemsVo4SDO)

            _QueryViewDetailSkuFrm.Show()
            _QueryViewDetailSkuFrm.Refresh()

            _QueryViewDetailSkuFrm.Initialize(item.LpnOwnerId, item.LpnDepotId, item.LpiId, item.LpnCode)

        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try

    End Sub

    Private Sub BtnLpnClear_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Me.ClearLpn()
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
            Me.ClearCodigo()
            Me.ClearForm()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub MitAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MitAceptar.Click
        Try

            Guardar()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    ''' <summary>
    ''' Requires a source LPN and a confirmed quantity; the destination may be blank because it can
    ''' be hidden. After a Yes confirmation it sends owner, depot, three row IDs, origin,
    ''' destination, quantity and user name. Errors are rethrown to the caller that shows them.
    ''' </summary>
    Private Sub Guardar()
        Try


            If String.IsNullOrEmpty(txtLpnOrigen.Text) Then
                MessageBox.Show("Es necesario ingresar un LPN origen")
                Exit Sub
            End If

            If String.IsNullOrEmpty(txtCantidadConfirmada.Text) Then
                MessageBox.Show("Es necesario ingresar la cantidad confirmada")
                Exit Sub
            End If

            ' Button1 (Yes) is the default here, so pressing Enter on the dialog confirms the
            ' save.
            If MessageBox.Show("Esta seguro que desea guadar el pedido actual", "Confirmación", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                Cursor.Current = Cursors.WaitCursor
                ' The origin LPN and the three row IDs go through CLng and the quantity through
                ' CDec. Text such as "12" becomes 12, but non-numeric text throws an
                ' InvalidCastException before the service is called.
                ServiceMobile.processPickingLineUfn(ctx.TmtOwner.OwnId, ctx.TmtDepot.DptId, CLng(Me.LvItem.SubItems(1).Text), CLng(Me.LvItem.SubItems(2).Text), CLng(Me.LvItem.SubItems(3).Text), CLng(Me.txtLpnOrigen.Text), txtLpnDestino.Text, CDec(txtCantidadConfirmada.Text), ctx.TscUser.UsrName)

                MessageBox.Show("Alistamiento guardado con exito")

                ' On success the boxes are cleared and focus returns to the origin box, ready for
                ' the next scan.
                ClearForm()
                txtLpnOrigen.Focus()

            End If

        Catch ex As Exception
            Throw ex
        Finally
            boolValidandoFechas = False
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' When the handling unit equals the inbound unit it returns "quantity description". Otherwise
    ''' it splits the quantity into whole packs plus a remainder in handling units. For example, 25
    ''' with a pack size of 12 gives Floor(25/12) = 2 packs and 25 Mod 12 = 1 handling unit on a
    ''' second line, and the remainder line is omitted when it is 0. A pack size of 0 makes the
    ''' decimal division throw.
    ''' </summary>
    Private Function GetFormatQty(ByVal Cantidad As Decimal)
        Dim FormatCantidad As String = String.Empty
        If Me.UomHandlingId = Me.UomInboundId Then
            FormatCantidad = Cantidad & " " & Me.UomHandlingDescription
        Else
            Dim QtyPacking As Decimal = Math.Floor(Cantidad / Me.UomPackingEachValue)
            Dim QtyEach As Decimal = Cantidad Mod Me.UomPackingEachValue
            FormatCantidad = vbLf & QtyPacking & " " & Me.UomPackingDescription.Trim

            If QtyEach > 0 Then
                FormatCantidad = FormatCantidad & vbLf & QtyEach & " " & Me.UomHandlingDescription
            End If

        End If

        Return FormatCantidad

    End Function

    ''' <summary>
    ''' The Do ... Loop While index &lt;= 6 runs its body for indexes 0 through 6, so it adds seven
    ''' combo controls named Codigo_0 to Codigo_6. Each one is docked to the top of PnlDetail.
    ''' </summary>
    Private Sub LoadControlsVariables()
        Dim cmbControl As ComboBoxControl = Nothing
        Try
            Dim index As Integer = 0
            Do
                cmbControl = New ComboBoxControl
                cmbControl.Nombre = "Codigo_" & index
                cmbControl.Label.Text = cmbControl.Nombre & ":"
                cmbControl.Dock = DockStyle.Top

                LoadDataControls(cmbControl)
                cmbControl.Location = New System.Drawing.Point(0, (163 + Me.numPosicionYDefecto))

                Me.PnlDetail.Controls.Add(cmbControl)
                index += 1
            Loop While index <= 6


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
    ''' Starts every search with a fresh, empty serial number list. Any error is shown as a message,
    ''' and the cursor is always reset.
    ''' </summary>
    Private Sub SearchCodigo()
        Try
            Cursor.Current = Cursors.WaitCursor
            Dim Caracter As String = "|"

            Dim Separador_Comas_SubLista As String = ","
            Dim Separador_Tilde_EtiquetasVariables As String = "~"

            Me.SerialNumbers = New List(Of String)


        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)

        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' FieldListId.Value throws InvalidOperationException when no list id is given. The cache is
    ''' read and written under the same Long key, because a Nullable that has a value is boxed as
    ''' its underlying Long.
    ''' </summary>
    Private Sub InitializeField(ByRef LblField As Label, ByRef CmbField As ComboBoxControl, ByVal FieldLabel As String, ByVal FieldListId As Long?)
        LblField.Text = FieldLabel

        If Not Me.AttrubuteLists.ContainsKey(FieldListId.Value) Then
            Me.AttrubuteLists(FieldListId) = ServiceMobile.TmtItemlistValuesGetByList(FieldListId.Value)
        End If
        Dim AttrubuteList As TmtItemlistValuesVOSDO() = Me.AttrubuteLists(FieldListId.Value)

        CmbField.Combobox.DataSource = AttrubuteList.ToArray
        CmbField.Combobox.DisplayMember = "IlvDescription"
        CmbField.Combobox.ValueMember = "IlvId"

        ' A stored tag value takes precedence. Otherwise a non-zero default is selected, and with
        ' neither, the combo keeps whatever selection binding gives it.
        If CmbField.ValorEtiqueta <> Nothing Then
            CmbField.Combobox.SelectedValue = CmbField.ValorEtiqueta
        Else
            If (CmbField.ValorPorDefecto) <> 0 Then
                CmbField.Combobox.SelectedValue = CmbField.ValorPorDefecto
            End If
        End If

        ' Only the exact value "Y" locks the combo; any other value leaves it editable.
        If CmbField.SoloLectura = Yes Then
            CmbField.Combobox.Enabled = False
        End If
        CmbField.Visible = True
    End Sub

    ''' <summary>
    ''' Same exit confirmation as MIBackForm_Click, but it also raises the flag while the dialog is
    ''' open and lowers it afterwards.
    ''' </summary>
    Private Sub MitAtras_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            boolValidandoFechas = True
            If MessageBox.Show("Esta seguro que desea SALIR", MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Me.BackForm_Action(True)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        Finally
            boolValidandoFechas = False
        End Try
    End Sub

    Private Sub MitCerrarLpn_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            CerrarLpn()
        Catch ex As Exception
            MessageBox.Show(ex.Message, MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
    ''' <summary>
    ''' Resets the cursor before rethrowing so the error dialog shown by MitCerrarLpn_Click is not
    ''' left with a wait cursor.
    ''' </summary>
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

    Private Sub Label7_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TextBox5_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' When the parameter table holds "PCL" with value "Y", the destination LPN panel is hidden.
    ''' This hides the destination box too, so Enter on the origin box then jumps straight to the
    ''' quantity.
    ''' </summary>
    Private Sub PickingOrderCreateBookingFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If HTParameters.ContainsKey("PCL") Then
                If HTParameters("PCL").ToString = "Y" Then
                    Me.pnlLpnDestino.Visible = False
                End If
            End If

            txtLpnOrigen.Focus()

        Catch ex As Exception
            MessageBox.Show(ex.Message, MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Enter skips the destination box when its panel was hidden at load time.
    ''' </summary>
    Private Sub txtLpnOrigen_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLpnOrigen.KeyUp
        Try
            If e.KeyCode = Windows.Forms.Keys.Enter Then
                If Me.txtLpnDestino.Visible Then
                    Me.txtLpnDestino.Focus()
                Else
                    Me.txtCantidadConfirmada.Focus()
                End If

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub txtLpnDestino_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLpnDestino.KeyUp
        Try
            If e.KeyCode = Windows.Forms.Keys.Enter Then

                Me.txtCantidadConfirmada.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Enter on the quantity box saves the line, and any error rethrown by Guardar is shown here.
    ''' </summary>
    Private Sub txtCantidadConfirmada_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCantidadConfirmada.KeyUp
        Try

            If e.KeyCode = Windows.Forms.Keys.Enter Then
                Me.Guardar()

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
        End Try
    End Sub


End Class
