' Lets the user search suppliers page by page, pick one, and return its id and name to the caller.
' Initialize defines the supplier columns, resets paging and runs Search. Search asks the mobile
' service for one page, loads it into dsConsulta.materiales and copies that table into ListView1.
' The Enter key in txtCriteria and the range buttons change the criteria or Skip and search again.
' MitAceptar_Click fills InboundProvider from the selected row and closes the form with OK. The
' same class also lists LPN items on a BackgroundWorker as panels in PnlDetail and checks and
' confirms received quantities.
Imports System.ComponentModel

Public Class InboundOrderProviderFrm

    ''' <summary>
    ''' The caller reads Codigo and Descripcion from this object after the form closes with OK; the
    ''' setter lets the caller hand in the object to be filled.
    ''' </summary>
    Public Property InboundProvider() As InboundOrderProvider
        Get
            Return _InboundProvider
        End Get
        Set(ByVal value As InboundOrderProvider)
            _InboundProvider = value
        End Set
    End Property
    Private DalvodexAMService As New BrireRa.DalvodexAMService

    Dim RegulatoryDao As New RegulatoryDao

    ''' <summary>
    ''' Each panel that AddLPN or AddRef builds is stored here under the CountPanel value it took,
    ''' starting at 0. Hashtable.Add throws on a key already present, so RefreshLpnItemList clears
    ''' this table before a new load.
    ''' </summary>
    Dim HPanels As Hashtable = New Hashtable
    Dim CountPanel As Integer = 0
    ''' <summary>
    ''' LoadControlsVariables places each attribute combo at Y = 163 + this value, which is 184 with
    ''' the default of 21.
    ''' </summary>
    Dim numPosicionYDefecto As Integer = 21

    Dim CodeLpn As String
    ''' <summary>
    ''' Caches value lists from the service by list id, so each list is fetched once for the life of
    ''' the form.
    ''' </summary>
    Dim AttrubuteLists As Hashtable = New Hashtable
    Dim ItemId As Long = 0
    Dim InOrderId As Long = 0

    ''' <summary>
    ''' The LPN item paging offset is zero-based and moves in steps of FetchSize. mBW_DoWork passes
    ''' the page size as the literal 5, the same value as FetchSize.
    ''' </summary>
    Const FetchStart As Integer = 0
    Const FetchSize As Integer = 5
    ''' <summary>
    ''' Written by mBW_DoWork on the worker thread and read by the LPN paging buttons afterwards.
    ''' </summary>
    Dim CurrentIndex As Integer

    ''' <summary>
    ''' InitializeField compares SoloLectura with Yes to decide whether a combo is read-only.
    ''' </summary>
    Const Yes As String = "Y"
    Const No As String = "N"

    Private _FrmPadre As Form = Nothing


    ''' <summary>
    ''' Guardar joins these into one comma-separated string and runs ClearLpn after a save only when
    ''' that string is not empty.
    ''' </summary>
    Dim SerialNumbers As List(Of String)

    Dim ItemLine As String()

    ''' <summary>
    ''' Units per pack. Guardar multiplies the alternate quantity by it and copies it into
    ''' UomPackingEachValue, which GetFormatQty divides by.
    ''' </summary>
    Dim MaiPackaging As Decimal = 0
    Dim UomHandlingId As String = String.Empty
    Dim UomHandlingDescription As String = String.Empty
    Dim UomInboundId As String = String.Empty
    Dim UomInboundDescription As String = String.Empty
    Dim UomInboundEachValue As Decimal = 0
    Dim UomPackingId As String = String.Empty
    Dim UomPackingDescription As String = String.Empty

    Dim MaiSerialNumber As String = String.Empty
    Dim MaiLot As String = String.Empty
    Dim MaiCreatedDate As String = String.Empty
    Dim MaiExpiryDate As String = String.Empty
    Dim MaiWeighing As String = String.Empty

    ''' <summary>
    ''' Guardar adds numAltQty to numInboundQty, converted through the units of measure, to get the
    ''' quantity it confirms.
    ''' </summary>
    Dim numInboundQty As Decimal = 0
    Dim numAltQty As Decimal = 0

    Dim UomPackingEachValue As Decimal = 0
    Dim EanCode As String = String.Empty


    ''' <summary>
    ''' Shared scratch value: InitializeGrid and Search both overwrite it with a column name that
    ''' has spaces removed and slashes and hyphens replaced.
    ''' </summary>
    Dim strNombreColumna As String = ""
    ''' <summary>
    ''' Holds the last filter entered. txtCriteria is emptied after Enter, so the range buttons
    ''' search with this value and not the box text.
    ''' </summary>
    Dim strCriteria As String = String.Empty
    ''' <summary>
    ''' Skip is a 1-based offset into the supplier search, not zero-based. Initialize and each new
    ''' search reset it to 1, and the paging buttons move it in steps of Take.
    ''' </summary>
    Dim Skip As Int32 = 1
    ''' <summary>
    ''' The supplier page size. The range buttons move Skip by this amount.
    ''' </summary>
    Dim Take As Int32 = 20
    Private _InboundProvider As New InboundOrderProvider
    ''' <summary>
    ''' Rows up to the end of the last page loaded, plus one when that page was full; an estimate
    ''' that drives the range label and the Next button.
    ''' </summary>
    Dim EstimateRowCount As Int64 = 0


    ''' <summary>
    ''' InitializeComponent must run first because SetResources writes to designer controls. InitBW
    ''' wires the worker before anything can call RefreshLpnItemList.
    ''' </summary>
    Public Sub New()

        ' Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()
        SetResources()
        InitBW()
    End Sub
    ''' <summary>
    ''' Initialize later replaces the title set here with "Proveedores".
    ''' </summary>
    Private Sub SetResources()
        Me.Text = My.Resources.MobileLang.AppName
        Me.LblTitle.Text = My.Resources.MobileLang.InboundOrderFrmTitleLbl

    End Sub
    ''' <summary>
    ''' Columns are added only while the table has none, so calling Initialize again on the same
    ''' form reuses them. Errors go to the caller, and the Finally block still lowers
    ''' boolValidandoFechas.
    ''' </summary>
    Public Sub Initialize(ByRef FrmPadre As Form)
        Try
            boolValidandoFechas = True
            Me.LblCurrentUser.Text = ctx.TscUser.UsrName
            Me.LblTitle.Text = "Proveedores"

            ClearLpn()
            ClearForm()
            If Me.dsConsulta.materiales.Columns.Count = 0 Then
                ' The order matters. Search adds a hidden column before these, so in each ListView
                ' item prvId is SubItems(1) and prvName is SubItems(3), which is what
                ' MitAceptar_Click reads.
                Me.dsConsulta.materiales.Columns.Add("prvId", GetType(System.Int64)).Caption = "Id"
                Me.dsConsulta.materiales.Columns.Add("prvUid", GetType(System.String)).Caption = "Nit"
                Me.dsConsulta.materiales.Columns.Add("prvName", GetType(System.String)).Caption = "Nombre"
                Me.dsConsulta.materiales.Columns.Add("prvState", GetType(System.String)).Caption = "Estado"
                Me.dsConsulta.materiales.Columns.Add("citName", GetType(System.String)).Caption = "Ciudad"
            End If
            _FrmPadre = FrmPadre
            Me.LblRange.Text = "0 - 0 de 0"
            Me.lblOrdenamiento.Text = "Por Defecto"

            ' Starts from the first row and drops the previous estimate. Search then recomputes
            ' EstimateRowCount from the page it gets back.
            Me.Skip = 1
            Me.EstimateRowCount = 0
            Search()
        Catch ex As Exception
            Throw ex
        Finally
            boolValidandoFechas = False
        End Try
    End Sub
    ''' <summary>
    ''' Acts only while the table has no columns and no rows, so it does nothing once Initialize has
    ''' added the supplier columns. Each column is mapped by its cleaned name, is 80 wide, and is 0
    ''' wide when it is named LPI_ID.
    ''' </summary>
    Private Sub InitializeGrid()
        Dim strTitulo As String

        Try
            If Me.dsConsulta.materiales.Columns.Count = 0 Then
                Dim icontadorCampos As Integer = 0

                If Me.dsConsulta.materiales.Rows.Count = 0 Then
                    Dim tsMateriales As New DataGridTableStyle
                    tsMateriales.MappingName = "materiales"

                    Me.dsConsulta.materiales.Columns.Add("Sku", GetType(System.String))
                    Me.dsConsulta.materiales.Columns.Add("Descripcion", GetType(System.String))
                    Me.dsConsulta.materiales.Columns.Add("UndSolicitadas", GetType(System.Decimal))
                    Me.dsConsulta.materiales.Columns.Add("CajasSolicitadas", GetType(System.Decimal))


                    For i As Integer = 0 To Me.dsConsulta.materiales.Columns.Count - 1
                        Dim strNombreCampo As String = Me.dsConsulta.materiales.Columns(i).ColumnName
                        Dim tscMateriales As New DataGridTextBoxColumn

                        ' For example, "Und/Sol-x y" becomes "Und_Sol_xy".
                        strNombreColumna = strNombreCampo.Replace(" ", "").Replace("/", "_").Replace("-", "_")
                        tscMateriales.HeaderText = strNombreColumna
                        tscMateriales.MappingName = strNombreColumna
                        If strNombreCampo = "LPI_ID" Then
                            tscMateriales.Width = 0
                        Else
                            tscMateriales.Width = 80
                        End If

                        tsMateriales.GridColumnStyles.Add(tscMateriales)
                    Next

                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Sub ClearPanel()
        Me.SkuValue = ""

    End Sub
    ''' <summary>
    ''' Builds one LPN header panel with the code, the description and a separator line. Setting
    ''' Parent places it in PnlDetail. An error is only written to debug output, so that panel is
    ''' skipped without a message.
    ''' </summary>
    Private Sub AddLPN(ByVal o As BrireRa.VinLpnsVo6SDO, ByVal Section As String)
        Try
            ' t keeps the key from before the increment, so the first panel after a reset is
            ' stored under 0.
            Dim t = CountPanel
            CountPanel += 1

            Dim P As New Panel
            Dim LpnInfoCodeLblValue As New Label
            Dim LpnInfoDescriptionLblValue As New Label
            Dim LpnInfoLineLbl As New Label

            P.Controls.Add(LpnInfoCodeLblValue)
            P.Controls.Add(LpnInfoDescriptionLblValue)
            P.Controls.Add(LpnInfoLineLbl)

            P.Dock = DockStyle.Top
            P.Name = "LpnInfoPnl"
            P.Tag = New Date(2013, 8, 23, 12, 8, 2, 907)
            P.Parent = Me.PnlDetail

            '
            'LpnInfoCodeLblValue
            '
            LpnInfoCodeLblValue.Font = New System.Drawing.Font("Tahoma", 8.6!, System.Drawing.FontStyle.Bold)
            LpnInfoCodeLblValue.ForeColor = System.Drawing.Color.DarkBlue
            LpnInfoCodeLblValue.Name = "LpnInfoCodeLblValue"
            LpnInfoCodeLblValue.Text = o.LpnCode

            '
            'LpnInfoDescriptionLblValue
            '
            LpnInfoDescriptionLblValue.ForeColor = System.Drawing.Color.Black
            LpnInfoDescriptionLblValue.Name = "LpnInfoDescriptionLblValue"
            LpnInfoDescriptionLblValue.Text = o.LpsDescription

            '
            'LpnInfoLineLbl
            '
            LpnInfoLineLbl.Dock = System.Windows.Forms.DockStyle.Bottom

            LpnInfoLineLbl.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
            LpnInfoLineLbl.ForeColor = System.Drawing.Color.DarkGray
            LpnInfoLineLbl.Name = "LpnInfoLineLbl"
            LpnInfoLineLbl.Text = "__________________________________"
            LpnInfoLineLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter

            HPanels.Add(t, P)

        Catch ex As Exception
            System.Diagnostics.Debug.WriteLine(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Builds one item panel with SKU, description, quantity, unit and a separator. Each panel gets
    ''' its own context menu, and its Tag holds the item so that MitSelect_Click can get it back
    ''' from the panel that opened the menu.
    ''' </summary>
    Private Sub AddRef(ByVal o As BrireRa.VinLpnItemsVo4SDO)
        Try
            Dim t = CountPanel
            CountPanel += 1
            Dim ItemInfoPnl As New Panel
            Dim ItemInfoCodeLblValue As New Label
            Dim ItemInfoDescriptionLblValue As New Label
            Dim ItemInfoQtyLblValue As New Label
            Dim ItemInfoUomLblValue As New Label
            Dim ItemInfoLineLbl As New Label

            Dim Menu As New ContextMenu
            Dim mitSelect As New MenuItem
            mitSelect.Text = My.Resources.MobileLang.ViewDetailSkuSelectLbl

            AddHandler mitSelect.Click, AddressOf MitSelect_Click
            Menu.MenuItems.Add(mitSelect)

            ItemInfoPnl.Controls.Add(ItemInfoCodeLblValue)
            ItemInfoPnl.Controls.Add(ItemInfoDescriptionLblValue)
            ItemInfoPnl.Controls.Add(ItemInfoQtyLblValue)
            ItemInfoPnl.Controls.Add(ItemInfoUomLblValue)
            ItemInfoPnl.Controls.Add(ItemInfoLineLbl)
            ItemInfoPnl.ContextMenu = Menu
            ItemInfoPnl.Dock = DockStyle.Top
            ItemInfoPnl.Location = New Point(0, 0)
            ItemInfoPnl.Name = "ItemInfoPnl"
            ItemInfoPnl.Tag = o
            ItemInfoPnl.Parent = Me.PnlDetail
            ItemInfoCodeLblValue.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
            ItemInfoCodeLblValue.ForeColor = System.Drawing.Color.DarkBlue
            ItemInfoCodeLblValue.Name = "ItemInfoCodeLblValue"
            ItemInfoCodeLblValue.Text = o.MaiSku
            ItemInfoDescriptionLblValue.ForeColor = System.Drawing.Color.Black
            ItemInfoDescriptionLblValue.Name = "ItemInfoDescriptionLblValue"
            ItemInfoDescriptionLblValue.Text = o.MaiDescription
            ItemInfoQtyLblValue.ForeColor = System.Drawing.Color.Black
            ItemInfoQtyLblValue.Name = "ItemInfoQtyLblValue"
            ItemInfoQtyLblValue.Text = o.LpiQty
            ItemInfoUomLblValue.ForeColor = System.Drawing.Color.Black
            ItemInfoUomLblValue.Name = "ItemInfoUomLblValue"
            ItemInfoUomLblValue.Text = o.UomDescription

            ItemInfoLineLbl.Dock = System.Windows.Forms.DockStyle.Bottom
            ItemInfoLineLbl.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
            ItemInfoLineLbl.ForeColor = System.Drawing.Color.DarkGray
            ItemInfoLineLbl.Name = "ItemInfoLineLbl"
            ItemInfoLineLbl.Text = "__________________________________"
            ItemInfoLineLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter

            HPanels.Add(t, ItemInfoPnl)

        Catch ex As Exception
            System.Diagnostics.Debug.WriteLine(ex.Message)
        End Try
    End Sub
    Private Sub BtnChild_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub BtnBackChild_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Keeps the first eight controls of PnlDetail (indices 0 to 7) and removes the rest from the
    ''' end backwards so the remaining indices stay valid. With eight or fewer controls nothing is
    ''' removed. HPanels is not cleared here, but CountPanel restarts at 0.
    ''' </summary>
    Private Sub ClearForm()



        If Me.PnlDetail.Controls.Count > 7 Then
            For i As Integer = Me.PnlDetail.Controls.Count - 1 To 8 Step -1
                Me.PnlDetail.Controls.RemoveAt(i)
            Next
        End If

        CountPanel = 0
        Me.PnlDetail.Visible = True
    End Sub


    ''' <summary>
    ''' Asks for confirmation first, with No as the default button.
    ''' </summary>
    Private Sub MIBackForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If MessageBox.Show("Esta seguro que desea salir", My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            Call BackForm_Action()
        End If

    End Sub
    ''' <summary>
    ''' Setting DialogResult closes a modal form and tells the caller that no supplier was chosen.
    ''' </summary>
    Private Sub BackForm_Action()
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' The LPN fields below are written by mBW_DoWork on the worker thread and read in
    ''' mBW_RunWorkerCompleted, which runs after the work has finished.
    ''' </summary>
    Private mBW As BackgroundWorker
    Dim Lpn As BrireRa.VinLpnsVo6SDO
    Dim LpnItems As BrireRa.VinLpnItemsVo4SDO()
    Dim LpnItemsCount As Long
    Dim SkuValue As String
    Dim numDia As Integer = 0
    Dim numMes As Integer = 0
    Dim numAnio As Integer = 0
    ''' <summary>
    ''' Raised while Initialize, Guardar and MitAtras_Click run. Each of them lowers it again in a
    ''' Finally block.
    ''' </summary>
    Dim boolValidandoFechas As Boolean = False

    ''' <summary>
    ''' The handlers are wired once, from the constructor. Every LPN load after that reuses this
    ''' worker.
    ''' </summary>
    Private Sub InitBW()
        mBW = New BackgroundWorker()
        AddHandler mBW.RunWorkerCompleted, AddressOf mBW_RunWorkerCompleted
        AddHandler mBW.DoWork, AddressOf mBW_DoWork
        mBW.WorkerReportsProgress = True
        mBW.WorkerSupportsCancellation = True
    End Sub
    ''' <summary>
    ''' Unlike ClearForm, this removes every control in PnlDetail and empties HPanels. It then
    ''' stores the LPN code and SKU that mBW_DoWork reads and starts the worker. RunWorkerAsync
    ''' throws if the worker is still busy with an earlier load.
    ''' </summary>
    Private Sub RefreshLpnItemList(ByVal CurrentIndex As Integer, ByVal LpnCode As String, Optional ByVal Sku As String = Nothing)

        Cursor.Current = Cursors.WaitCursor

        Me.PnlDetail.Controls.Clear()
        Me.HPanels.Clear()
        Me.CodeLpn = LpnCode
        Me.SkuValue = Sku
        mBW.RunWorkerAsync(CurrentIndex)
    End Sub
    ''' <summary>
    ''' Runs off the UI thread and makes three service calls: the LPN header, one page of its items
    ''' from CurrentIndex, and the total item count. An exception here reaches
    ''' mBW_RunWorkerCompleted as e.Error.
    ''' </summary>
    Private Sub mBW_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        Try
            Dim _currentIndex As Integer = e.Argument
            Me.CurrentIndex = _currentIndex
            Me.Lpn = _Definitions.ServiceMobile.VinLpnsVo6GetList(ctx.TmtOwner.OwnId, ctx.TmtDepot.DptId, Me.CodeLpn)
            Me.LpnItems = _Definitions.ServiceMobile.VinLpnItemsVo4GetList(Me.CurrentIndex, 5, ctx.TmtOwner.OwnId, ctx.TmtDepot.DptId, Me.CodeLpn, Me.SkuValue)
            Me.LpnItemsCount = _Definitions.ServiceMobile.VinLpnItemsVo4RowCount(ctx.TmtOwner.OwnId, ctx.TmtDepot.DptId, Me.CodeLpn, Me.SkuValue)

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub mBW_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)

        Try
            ' Rethrowing sends worker failures to the same error message box as failures while the
            ' panels are built.
            If e.Error IsNot Nothing Then Throw e.Error
            ' A missing header or item list ends the load without panels or a message.
            If Me.Lpn Is Nothing Then Exit Sub
            If Me.LpnItems Is Nothing Then Exit Sub
            Dim itm As BrireRa.VinLpnItemsVo4SDO

            For Each itm In Me.LpnItems

                AddRef(itm)
            Next

            Dim itemCount As Integer = Me.LpnItems.Length
            Dim c As Integer = Me.CurrentIndex + Math.Min(FetchSize, itemCount)

        Catch ex As Exception

            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Reloads the current page without the SKU filter.
    ''' </summary>
    Private Sub BtnRefreshLpn_Click(ByVal sender As Object, ByVal e As EventArgs)
        If Me.Lpn Is Nothing Then Exit Sub
        Me.SkuValue = ""
        Call RefreshLpnItemList(Me.CurrentIndex, Me.Lpn.LpnCode, Nothing)
    End Sub
    ''' <summary>
    ''' Clamps at FetchStart. From CurrentIndex 10 it loads 5, and from 3 it loads max(0, -2) = 0.
    ''' </summary>
    Private Sub BtnPreviousRangeLpn_Click(ByVal sender As Object, ByVal e As EventArgs)
        Call RefreshLpnItemList(Math.Max(FetchStart, Me.CurrentIndex - FetchSize), Me.Lpn.LpnCode, Nothing)
    End Sub
    Private Sub BtnNextRangeLpn_Click(ByVal sender As Object, ByVal e As EventArgs)
        Call RefreshLpnItemList(Me.CurrentIndex + FetchSize, Me.Lpn.LpnCode, Nothing)
    End Sub
    Private Sub BtnMoreLpn_Click(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Private Sub TxtListSkuSearch_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs)
        Try
            If e.KeyCode = 13 Then
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub


    ''' <summary>
    ''' Only an LPN whose interface is "CI" may be opened, and only after confirmation.
    ''' RefreshLpnItemList returns as soon as the worker starts, so the success message can appear
    ''' before the items reload.
    ''' </summary>
    Private Sub BtnInterface_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If Me.Lpn Is Nothing Then Exit Sub

            If Me.Lpn.LpnInterface = "CI" Then
                If MessageBox.Show(My.Resources.MobileLang.LpnOIAlert, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

                    Cursor.Current = Cursors.WaitCursor
                    _Definitions.ServiceMobile.LpnOpenInterface(Me.Lpn.LpnId, ctx.TscUser.UsrName)
                    RefreshLpnItemList(FetchStart, Me.Lpn.LpnCode)
                    MessageBox.Show(My.Resources.MobileLang.LpnDoItOIAlert, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.OK, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                End If
            Else
                MessageBox.Show(My.Resources.MobileLang.LpnOINotValidAlert, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.OK, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            End If
        Catch ex As Exception

            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Finds the clicked item by going from the menu item to its ContextMenu, then to the panel in
    ''' SourceControl, then to its Tag. The new detail form replaces the one in the shared
    ''' _Definitions field and is shown before Initialize fills it. Errors are only written to debug
    ''' output.
    ''' </summary>
    Private Sub MitSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            _Definitions._QueryViewDetailSkuFrm = New QueryViewDetailSkuFrm
            Dim MiOpc As MenuItem = sender
            Dim MyContextMenu As ContextMenu = MiOpc.Parent
            Dim MyPanel As Panel = MyContextMenu.SourceControl
            Dim itm As BrireRa.VinLpnItemsVo4SDO = MyPanel.Tag
            _Definitions._QueryViewDetailSkuFrm.Show()
            _Definitions._QueryViewDetailSkuFrm.Refresh()
            _Definitions._QueryViewDetailSkuFrm.Initialize(itm.LpnOwnerId, itm.LpnDepotId, itm.LpiId, itm.LpnCode)
        Catch ex As Exception
            System.Diagnostics.Debug.WriteLine(ex.Message)
        End Try
    End Sub
    Private Sub BtnLpnClear_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Call ClearLpn()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub ClearLpn()


    End Sub
    Private Sub ClearCodigo()

    End Sub
    Private Sub BtnCodigoClear_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Call ClearCodigo()
            Call ClearForm()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Checks the attribute combos, asks for confirmation twice and works out the received quantity
    ''' from the units of measure. After the final Yes it reports success and clears the form.
    ''' </summary>
    Private Sub Guardar()
        Try
            boolValidandoFechas = True
            Dim fechaCreacion As Date = Nothing
            Dim fechavencimiento As Date = Nothing
            Dim MaiWeighing As Decimal = Nothing
            Dim Atributos As String = String.Empty
            Dim Comb As LanveTec.ComboBoxControl = Nothing
            Dim iValor As Integer = 0
            Dim ValidaComb As Integer = 0
            Dim ValidaIND As Integer = 0
            Dim ValidaAtributoRequerido As Integer = 0
            Dim ValidaAtributoVisible As Integer = 0
            Dim ValidaTexto As Integer = 0
            Dim K As Integer
            ' Attribute combos start at index 8, the same boundary ClearForm uses, and each
            ' control there is cast to ComboBoxControl. A required combo with no value stops the
            ' save and takes focus.
            If Me.PnlDetail.Controls.Count > 7 Then
                For i As Integer = 8 To Me.PnlDetail.Controls.Count - 1
                    Comb = CType(Me.PnlDetail.Controls.Item(i), LanveTec.ComboBoxControl)
                    If Comb.Requerido = "Y" Then
                        If String.IsNullOrEmpty(Comb.Combobox.SelectedValue) Then
                            MessageBox.Show("Es necesario ingresar el " & Comb.Nombre & "", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                            Comb.Focus()
                            Exit Sub
                        End If
                    End If
                    ' No comma follows the last pair. For ids 3 and 5 with values "A" and "B",
                    ' Atributos becomes "3:A,5:B".
                    If Me.PnlDetail.Controls.Count - 1 = i Then
                        Atributos = Atributos & Comb.Id & ":" & Convert.ToString(Comb.Combobox.SelectedValue).Trim
                    Else
                        Atributos = Atributos & Comb.Id & ":" & Convert.ToString(Comb.Combobox.SelectedValue).Trim & ","
                    End If
                Next
            End If
            ' Answering No, or closing the box, leaves the form as it was.
            If MessageBox.Show("Esta seguro que desea confirmar el LPN", "Confirmación", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

                Dim StrSerial As String = String.Empty
                ' For serials "S1" and "S2" this gives "S1,S2".
                For Each _serial In Me.SerialNumbers
                    If StrSerial <> String.Empty Then StrSerial += ","
                    StrSerial += _serial
                Next

                ' If the handling unit differs from the inbound unit, the alternate quantity is
                ' added as it is. Otherwise, if the inbound unit differs from the packing unit, it
                ' is counted as packs: inbound 4, alternate 2 and packaging 12 give 4 + 24 = 28.
                ' If all three units are equal, the alternate quantity is ignored.
                If UomHandlingId <> UomInboundId Then
                    Me.numInboundQty += numAltQty
                Else
                    If UomInboundId <> UomPackingId Then
                        Me.numInboundQty += (numAltQty * Me.MaiPackaging)
                    End If
                End If

                ' A Nothing result from CTypeNDecimal stops the save with the blank-quantity
                ' message.
                Dim numQty As Nullable(Of Decimal) = CTypeNDecimal(numInboundQty)

                If numQty Is Nothing Then
                    MessageBox.Show(My.Resources.MobileLang.TinInventoryTaskLineQtyIsBlank, My.Resources.MobileLang.AppMsgBoxNotValidAlert, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Exit Sub
                End If

                Me.UomPackingDescription = Me.UomPackingDescription
                ' GetFormatQty divides by UomPackingEachValue, so it must hold the current
                ' packaging before the message is formatted.
                Me.UomPackingEachValue = Me.MaiPackaging
                Dim MsgInboundConfirm As String = String.Format(My.Resources.MobileLang.TinInventoryTaskRcConfirm, GetFormatQty(numQty))

                ' After the final Yes the form and code are cleared, and the LPN is also cleared
                ' when serials were captured.
                If MessageBox.Show(MsgInboundConfirm, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then

                    MessageBox.Show("Entrada guardada con exito", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)

                    ClearForm()
                    ClearCodigo()
                    If StrSerial <> String.Empty Then
                        ClearLpn()
                    End If
                End If
            End If

        Catch ex As Exception
            Throw ex

        Finally
            boolValidandoFechas = False
        End Try
    End Sub
    ''' <summary>
    ''' When the handling unit equals the inbound unit, the result is the quantity and the handling
    ''' description on one line. Otherwise it is whole packs plus any leftover units, each on its
    ''' own line.
    ''' </summary>
    Private Function GetFormatQty(ByVal Cantidad As Decimal)
        Dim EmbalajeSecundarioTotal As Decimal
        Dim UnidadNoContenidasEnEmbalaje As Decimal
        Dim MsgInboundConfirm As String = String.Empty
        If UomHandlingId = UomInboundId Then
            MsgInboundConfirm = Cantidad & " " & Me.UomHandlingDescription
        Else
            ' With Cantidad 28 and 12 per pack, Floor(28 / 12) = 2 packs and 28 Mod 12 = 4 loose
            ' units. A zero UomPackingEachValue makes the Decimal division throw.
            EmbalajeSecundarioTotal = Math.Floor((Cantidad / Me.UomPackingEachValue))
            UnidadNoContenidasEnEmbalaje = Cantidad Mod Me.UomPackingEachValue
            MsgInboundConfirm = vbLf & EmbalajeSecundarioTotal & " " & Me.UomPackingDescription.Trim
            If UnidadNoContenidasEnEmbalaje > 0 Then
                MsgInboundConfirm = MsgInboundConfirm & vbLf & UnidadNoContenidasEnEmbalaje & " " & Me.UomHandlingDescription

            End If
        End If
        Return MsgInboundConfirm
    End Function


#Region "Page Controls"
    Private Sub LoadControlsVariables()
        Try
            Dim atributo As LanveTec.ComboBoxControl = Nothing
            Dim conta As Integer = 0
            ' The loop runs for conta from 0 through 6, so it appends seven combos, Codigo_0 to
            ' Codigo_6, after the controls already in PnlDetail. ClearForm and Guardar treat these
            ' appended controls as the ones from index 8 on.
            Do
                atributo = Nothing
                atributo = New LanveTec.ComboBoxControl
                atributo.Nombre = "Codigo_" & conta
                atributo.Label.Text = atributo.Nombre & ":"
                atributo.Dock = DockStyle.Top
                LoadDataControls(atributo)
                atributo.Location = New System.Drawing.Point(0, (163 + numPosicionYDefecto))
                Me.PnlDetail.Controls.Add(atributo)
                conta = conta + 1
            Loop Until conta > 6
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
#End Region


    ''' <summary>
    ''' Fetches one page starting at the 1-based Skip and replaces the table and the list. It
    ''' updates the range label and the Next button, but not the Previous button.
    ''' </summary>
    Private Sub Search()
        Dim inttotalregistros As Integer
        Dim intPosiciones As Integer
        Dim strTitulo As String
        Try
            Cursor.Current = Cursors.WaitCursor
            ' The result is stored in a shared _Definitions field, so it stays available after
            ' this form closes.
            _Definitions.VibInboundOrdersProviders = _Definitions.ServiceMobile.findVmtProvidersVo1Criteria(ctx.TmtOwner.OwnId, ctx.TmtDepot.DptId, strCriteria, Skip, Take)
            ' A Nothing result empties the table and the list, shows the no-data message and
            ' clears txtCriteria; the range label and buttons keep their earlier values. An empty
            ' but non-Nothing result clears the table but leaves the list as it was.
            If Not _Definitions.VibInboundOrdersProviders Is Nothing Then
                Me.dsConsulta.materiales.Clear()
                Dim oCustomerRow As ConsultaDataSet.materialesRow = Nothing
                ' The row is filled by column name, so these names must match the columns added in
                ' Initialize.
                For regActual As Integer = 0 To _Definitions.VibInboundOrdersProviders.Count - 1
                    oCustomerRow = Me.dsConsulta.materiales.NewmaterialesRow
                    oCustomerRow.Item("prvId") = _Definitions.VibInboundOrdersProviders(regActual).PrvId
                    oCustomerRow.Item("prvName") = _Definitions.VibInboundOrdersProviders(regActual).PrvName
                    oCustomerRow.Item("prvUid") = _Definitions.VibInboundOrdersProviders(regActual).PrvUid
                    oCustomerRow.Item("prvState") = _Definitions.VibInboundOrdersProviders(regActual).PrvState
                    oCustomerRow.Item("citName") = _Definitions.VibInboundOrdersProviders(regActual).CitName
                    Me.dsConsulta.materiales.AddmaterialesRow(oCustomerRow)
                Next
                If _Definitions.VibInboundOrdersProviders.Count > 0 Then

                    Me.ListView1.Columns.Clear()
                    Me.ListView1.Items.Clear()
                    ' This zero-width first column pairs with each item's empty text, so that
                    ' table column n appears as SubItems(n + 1).
                    Me.ListView1.Columns.Add("X", 0, HorizontalAlignment.Center)
                    intPosiciones = 0
                    strTitulo = String.Empty
                    inttotalregistros = 0
                    ' The width is 10 pixels per character: the length of the column name, or of
                    ' the text of the column's max() value if that text is not shorter. max()
                    ' takes the greatest value in sort order, not the longest text. For example,
                    ' if the greatest prvName is a 16-character name, the width is 160, since
                    ' "prvName" has 7 characters.
                    For regActual As Integer = 0 To Me.dsConsulta.materiales.Columns.Count - 1
                        strTitulo = Me.dsConsulta.materiales.Columns.Item(regActual).ToString
                        strNombreColumna = strTitulo.Replace(" ", "").Replace("/", "_").Replace("-", "_")
                        inttotalregistros = 10

                        If CInt(Me.dsConsulta.materiales.Compute("max(" + strNombreColumna + ")", "").ToString.Length) < CInt(strNombreColumna.Length.ToString) Then
                            intPosiciones = (CInt(strTitulo.Length.ToString) * inttotalregistros)
                        Else
                            intPosiciones = (CInt(Me.dsConsulta.materiales.Compute("max(" + strNombreColumna + ")", "").ToString.Length.ToString) * inttotalregistros)
                        End If


                        ' Only the four text columns keep their width. prvId gets 0, so it is
                        ' hidden but still read by MitAceptar_Click.
                        If strTitulo = "prvName" Or strTitulo = "prvState" Or strTitulo = "citName" Or strTitulo = "prvUid" Then
                            intPosiciones = intPosiciones
                        Else
                            intPosiciones = 0
                        End If
                        Me.ListView1.Columns.Add(Me.dsConsulta.materiales.Columns(regActual).ColumnName, intPosiciones, HorizontalAlignment.Left).Text = Me.dsConsulta.materiales.Columns(regActual).Caption

                    Next


                    ' Each table row becomes one item with empty text and one subitem per column,
                    ' in column order.
                    Dim lvitem As New ListViewItem
                    For fila As Integer = 0 To Me.dsConsulta.materiales.Count - 1
                        lvitem = New ListViewItem
                        For columna As Integer = 0 To Me.dsConsulta.materiales.Columns.Count - 1
                            lvitem.SubItems.Add(Me.dsConsulta.materiales.Item(fila).Item(columna).ToString())
                        Next
                        Me.ListView1.Items.Add(lvitem)
                    Next


                End If
                ' This counts the rows up to the end of the page just loaded, plus one when the
                ' page is full, so that a further page can be requested.
                EstimateRowCount = (Skip - 1) + _Definitions.VibInboundOrdersProviders.Count + If(_Definitions.VibInboundOrdersProviders.Count >= Take, 1, 0)
                ' For example, with Skip 1, Take 20 and 20 rows, the estimate is 0 + 20 + 1 = 21
                ' and the label reads "1 al 20 de 21". If the next page at Skip 21 returns 7 rows,
                ' the estimate is 20 + 7 = 27 and the label reads "21 al 27 de 27".
                If Skip = 1 Then
                    Me.LblRange.Text = String.Format("{0} al {1} de {2}", Skip, Math.Min(Take, EstimateRowCount), EstimateRowCount)
                Else
                    Me.LblRange.Text = String.Format("{0} al {1} de {2}", Skip, Math.Min(Skip + Take - 1, EstimateRowCount), EstimateRowCount)
                End If

                ' Next is enabled only while the first row of the next page is within the
                ' estimate: 1 + 20 <= 21 enables it, and 21 + 20 > 27 disables it.
                Me.BtnNextRange.Enabled = (Me.Skip + Me.Take) <= EstimateRowCount
            Else
                Me.dsConsulta.materiales.Clear()
                Me.ListView1.Items.Clear()
                MessageBox.Show("No hay datos para el filtro seleccionado", "Información", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
                Me.txtCriteria.Text = String.Empty
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Sets the label, loads and caches the value list for FieldListId, and binds it to the combo
    ''' with the description shown and the id as the value. A FieldListId with no value makes .Value
    ''' throw.
    ''' </summary>
    Private Sub InitializeField(ByRef LblField As Label, ByRef CmbField As LanveTec.ComboBoxControl, _
                                 ByVal FieldLabel As String, ByVal FieldListId As Nullable(Of Long))
        LblField.Text = FieldLabel

        ' Boxing a Nullable(Of Long) that has a value yields a boxed Long, so the entry stored
        ' under FieldListId is found again under FieldListId.Value.
        If Not AttrubuteLists.ContainsKey(FieldListId.Value) Then AttrubuteLists(FieldListId) = _Definitions.ServiceMobile.TmtItemlistValuesGetByList(FieldListId.Value)
        Dim lst As BrireRa.TmtItemlistValuesVOSDO() = AttrubuteLists(FieldListId.Value)
        CmbField.Combobox.DataSource = lst.ToArray()
        CmbField.Combobox.DisplayMember = "IlvDescription"
        CmbField.Combobox.ValueMember = "IlvId"
        ' Preselects ValorEtiqueta if it tests true, otherwise ValorPorDefecto if that tests true;
        ' if neither does, the combo keeps the binding's default selection.
        If CmbField.ValorEtiqueta Then
            CmbField.Combobox.SelectedValue = CmbField.ValorEtiqueta
        ElseIf CmbField.ValorPorDefecto Then
            CmbField.Combobox.SelectedValue = CmbField.ValorPorDefecto
        End If
        If CmbField.SoloLectura = Yes Then
            CmbField.Combobox.Enabled = False
        End If


        CmbField.Visible = True
    End Sub


    ''' <summary>
    ''' Closes with Cancel at once, without the confirmation that MIBackForm_Click asks for.
    ''' </summary>
    Private Sub MitAtras_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MitAtras.Click
        Try
            boolValidandoFechas = True
            Call BackForm_Action()
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            boolValidandoFechas = False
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


    Private Sub InboundOrderProviderFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' Paging is reset by Initialize before its search, so the paging buttons are set
            ' here from that state.
            Me.BtnPreviousRange.Enabled = Me.Skip - Me.Take >= 1
            Me.BtnNextRange.Enabled = Me.Skip + Me.Take <= Me.EstimateRowCount

        Catch ex As Exception
            System.Diagnostics.Debug.WriteLine(ex.Message)
        End Try
    End Sub

    Private Sub MitEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
        Catch ex As Exception
            System.Diagnostics.Debug.WriteLine(ex.Message)
        End Try
    End Sub

    Private Sub MitEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
        Catch ex As Exception
            System.Diagnostics.Debug.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' On Enter the text becomes the stored filter, the box is emptied and the search restarts at
    ''' row 1.
    ''' </summary>
    Private Sub txtCriteria_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCriteria.KeyUp
        Try
            If e.KeyCode = Keys.Enter Then
                strCriteria = Me.txtCriteria.Text
                Me.txtCriteria.Text = String.Empty
                Skip = 1
                Call Search()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads only the first selected row. prvId is parsed with CLng into Codigo and prvName goes
    ''' into Descripcion. Setting DialogResult to OK closes the modal form; with no selection the
    ''' user is asked to pick a supplier.
    ''' </summary>
    Private Sub MitAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MitAceptar.Click
        Try
            If Me.ListView1.SelectedIndices.Count > 0 Then
                _InboundProvider.Codigo = CLng(Me.ListView1.Items(Me.ListView1.SelectedIndices.Item(0)).SubItems(1).Text)
                _InboundProvider.Descripcion = Me.ListView1.Items(Me.ListView1.SelectedIndices.Item(0)).SubItems(3).Text
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else
                MsgBox("Es necesario seleccionar un proveedor")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Moves back one page only when the new start stays at row 1 or later: Skip 41 becomes 21 and
    ''' 21 becomes 1, while 1 stays put. Both buttons are then recomputed from the new Skip.
    ''' </summary>
    Private Sub BtnPreviousRange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreviousRange.Click
        Try
            If Me.Skip - Me.Take >= 1 Then
                Me.Skip = Me.Skip - Me.Take
                Call Me.Search()
            End If
            Me.BtnPreviousRange.Enabled = Me.Skip - Me.Take >= 1
            Me.BtnNextRange.Enabled = Me.Skip + Me.Take <= EstimateRowCount
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Moves forward only when the estimate reaches the next page's first row. With Skip 1 and an
    ''' estimate of 21, Skip becomes 21. Both buttons are then recomputed from the new Skip and the
    ''' new estimate.
    ''' </summary>
    Private Sub BtnNextRange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNextRange.Click
        Try
            If Me.Skip + Me.Take <= EstimateRowCount Then
                Me.Skip = Me.Skip + Me.Take
                Call Me.Search()
            End If
            Me.BtnPreviousRange.Enabled = Me.Skip - Me.Take >= 1
            Me.BtnNextRange.Enabled = Me.Skip + Me.Take <= EstimateRowCount
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

End Class
