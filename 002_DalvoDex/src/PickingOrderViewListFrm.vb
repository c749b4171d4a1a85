' Shows a paged, sortable list of outbound orders in ListView1 and, through a background worker, a
' panel list of LPN items in PnlDetail. Search asks the mobile service for one page (Skip, Take,
' criteria, sort) as a string array: the first element is the total, the second holds the
' pipe-separated headers, and the rest are pipe-separated rows. It loads these into dsConsulta and
' then into the ListView, and builds the columns and the shared _Definitions.dtOrdenamiento sort
' table only on the first load. Column clicks record direction and click order in dtOrdenamiento
' and rebuild strOrdenamiento, which the next Search sends; Restaurar clears it. Initialize must
' run first, because it stores the parent form that BackForm_Action returns to. RefreshLpnItemList
' hands an offset to mBW_DoWork, which fills the Lpn, LpnItems and LpnItemsCount fields that
' mBW_RunWorkerCompleted turns into panels.
Option Explicit On

Imports System.Data
Imports System.Data.SqlServerCe


Public Class PickingOrderViewListFrm
#Region "Declaraciones"
    Private DalvodexAMService As New BrireRa.DalvodexAMService
    Private RegulatoryDao As New RegulatoryDao
    ''' <summary>
    ''' Panels created by AddLPN and AddRef, keyed by the CountPanel value taken when each was
    ''' built; RefreshLpnItemList empties it together with PnlDetail.
    ''' </summary>
    Private HPanels As New Hashtable
    ''' <summary>
    ''' Next key for HPanels, incremented after each panel is built; ClearForm sets it back to 0.
    ''' </summary>
    Private CountPanel As Integer = 0
    ''' <summary>
    ''' Added to 163 to give the Y position of each combo created in LoadControlsVariables.
    ''' </summary>
    Private numPosicionYDefecto As Integer = 21
    Private CodeLpn As String
    ''' <summary>
    ''' Cache of item list values keyed by list id, filled on first use by InitializeField so each
    ''' list is fetched from the service once.
    ''' </summary>
    Private AttrubuteLists As New Hashtable
    Private ItemId As Long = 0
    Private InOrderId As Long = 0

    Private Const FetchStart = 0
    ''' <summary>
    ''' Page size for LPN items: the worker requests this many, and the previous/next LPN buttons
    ''' move CurrentIndex by this amount.
    ''' </summary>
    Private Const FetchSize = 5
    ''' <summary>
    ''' Offset of the first LPN item on the current page; mBW_DoWork stores the argument it was
    ''' started with here.
    ''' </summary>
    Private CurrentIndex As Integer

    ''' <summary>
    ''' Compared against the Requerido and SoloLectura flags of the dynamic combo controls.
    ''' </summary>
    Private Const Yes As String = "Y"
    Private Const No As String = "N"
    ''' <summary>
    ''' Parent form set on the first Initialize call; BackForm_Action shows it again, so it must be
    ''' set before any back action.
    ''' </summary>
    Private _FrmPadre As Form = Nothing
    ''' <summary>
    ''' Joined with commas in Guardar; it must hold a list before Guardar reaches that loop.
    ''' </summary>
    Private SerialNumbers As List(Of String)
    Private ItemLine As String()


    'Detalle orden recibo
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
    ''' <summary>
    ''' Sanitized column name used both as the DataTable column name and as the key inside
    ''' Compute("max(...)") expressions.
    ''' </summary>
    Dim strNombreColumna As String = "" 'Nombre de la columna
    Dim strCriteria As String = String.Empty 'contiene la cadena de caracteres a buscar
    ''' <summary>
    ''' One-based number of the first order row requested by Search; paging moves it by Take.
    ''' </summary>
    Dim Skip As Integer = 1 'Contiene el numero del primer registro a buscar
    Dim Take As Integer = 20 'limite de registros a buscar
    ''' <summary>
    ''' Total row count reported by the service in the first element of the Search result.
    ''' </summary>
    Dim EstimateRowCount As Long = 0 'total de registros
    Dim numColumna As Integer = 0 'Numero de columna sobre la que se da click
    Dim boolOrdenamiento As Boolean = False 'indica si la consulta tiene ordenamiento
    ''' <summary>
    ''' Becomes True after the first Search that builds the ListView columns and sort rows; while
    ''' True, Initialize keeps its earlier state and Search skips column building.
    ''' </summary>
    Dim boolInitialize As Boolean = False
    ''' <summary>
    ''' Row of the Columnas table holding the text length of each value in one data row, used later
    ''' to size ListView columns.
    ''' </summary>
    Dim RowColumna As DataRow = Nothing 'contiene los tamaños de las columnas
    Dim numDia, numMes, numAnio As Integer

    ''' <summary>
    ''' Set True while Initialize, Guardar and MitAtras_Click run and reset to False in their
    ''' Finally blocks.
    ''' </summary>
    Dim boolValidandoFechas As Boolean = False
    ''' <summary>
    ''' Counter that gives each sorted column its position in the combined sort; Initialize and
    ''' column clicks increment it, Restaurar resets it to 0.
    ''' </summary>
    Dim numColumnClick As Integer = 0
    Dim SeleccionarTodos As Boolean = False
    ''' <summary>
    ''' Comma list of "n ASC" or "n DESC" terms with one-based column numbers, e.g. "3 ASC,1 DESC";
    ''' empty means Search sends the default "2 ASC".
    ''' </summary>
    Dim strOrdenamiento As String = ""

#End Region

#Region "Metodos del formulario"
    ''' <summary>
    ''' SetResources runs after InitializeComponent because it writes to designer-created labels;
    ''' InitBW wires the worker before any LPN refresh can start it.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        '
        ' The Me.InitializeComponent call is required for Windows Forms designer support.
        '
        InitializeComponent()
        SetResources()
        InitBW()
    End Sub

    Private Sub SetResources()
        Me.Text = My.Resources.MobileLang.AppName
        Me.LblTitle.Text = "Pedidos de Salida"

    End Sub

    ''' <summary>
    ''' On the first call it clears the shared sort table, resets the labels and ListView columns
    ''' and stores the parent form, so Search rebuilds headers. Later calls skip that block because
    ''' Search sets boolInitialize, and they only search again. Exceptions are rethrown to the
    ''' caller.
    ''' </summary>
    Public Sub Initialize(ByRef FrmPadre As System.Windows.Forms.Form)
        Try
            Me.pnlColumns.Visible = False
            If Me.dsConsulta.materiales.Columns.Count = 0 Then
            End If
            If Not boolInitialize Then
                _Definitions.dtOrdenamiento.Rows.Clear()
                boolValidandoFechas = True
                Me.LblCurrentUser.Text = _Definitions.ctx.TscUser.UsrName
                Me.LblTitle.Text = "Pedidos de Salida"
                ClearLpn()
                ClearForm()
                _FrmPadre = FrmPadre
                Me.LblRange.Text = "0 - 0 de 0"
                Me.lblOrdenamiento.Text = "Por Defecto"
                Me.ListView1.Columns.Clear()
            End If
            Me.Search()
            ' Each call bumps the sort-position counter, so column clicks made after it get later
            ' positions.
            numColumnClick += 1
        Catch ex As Exception
            Throw ex
        Finally
            boolValidandoFechas = False
        End Try
    End Sub

    ''' <summary>
    ''' Dropping the SKU filter makes the next worker run load the LPN items unfiltered.
    ''' </summary>
    Private Sub ClearPanel()
        SkuValue = ""
    End Sub

    ''' <summary>
    ''' Builds one header panel for an LPN (bold code, description, separator line) docked to the
    ''' top of PnlDetail. Its HPanels key is the current CountPanel. Errors are only written to
    ''' Debug output.
    ''' </summary>
    Private Sub AddLPN(ByVal o As BrireRa.VinLpnsVo6SDO, ByVal Section As String)
        Try
            Dim id As Integer = CountPanel
            CountPanel += 1

            ' Create an instance of a Panel and its labels.
            Dim myPanel As New Panel()
            Dim myLabel As New Label()
            Dim Label4 As New Label()
            Dim myLine As New Label()

            ' Add labels to Panel.
            myPanel.Controls.Add(myLabel)
            myPanel.Controls.Add(Label4)
            myPanel.Controls.Add(myLine)

            ' Dock the Panel to the top.
            myPanel.Dock = System.Windows.Forms.DockStyle.Top
            ' Give the panel a name.
            myPanel.Name = "LpnInfoPnl"
            myPanel.Tag = New System.DateTime(2013, 8, 23, 12, 8, 2, 907)
            ' Add the Panel control to the detail panel.
            myPanel.Parent = Me.PnlDetail

            ' LPN code
            myLabel.Font = New Font("Tahoma", 8.6!, FontStyle.Bold)
            myLabel.ForeColor = Color.DarkBlue
            myLabel.Name = "LpnInfoCodeLblValue"
            myLabel.Text = o.LpnCode

            ' LPN Description
            Label4.ForeColor = Color.Black
            Label4.Name = "LpnInfoDescriptionLblValue"
            Label4.Text = o.LpsDescription
            ' Dock the Label to the bottom of the panel.
            myLine.Dock = System.Windows.Forms.DockStyle.Bottom

            myLine.Font = New Font("Tahoma", 9.0!, FontStyle.Bold)
            myLine.ForeColor = Color.DarkGray
            myLine.Name = "LpnInfoLineLbl"
            myLine.Text = "__________________________________"
            myLine.TextAlign = ContentAlignment.TopCenter

            ' Hashtable.Add throws on a key already present; the Catch below only writes the
            ' message to Debug.
            HPanels.Add(id, myPanel)
        Catch ex As Exception
            System.Diagnostics.Debug.WriteLine(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Builds one panel per LPN item showing SKU, description, quantity and unit. The item object
    ''' goes in the panel's Tag, and each panel gets its own context menu whose Select entry opens
    ''' the SKU detail form for that item.
    ''' </summary>
    Private Sub AddRef(ByVal o As BrireRa.VinLpnItemsVo4SDO)
        Try
            Dim id As Integer = CountPanel
            CountPanel += 1

            ' Create an instance of a Panel and its labels.
            Dim myPanel As New Panel()
            Dim myRefLabel As New Label()
            Dim myPurchaseOrderLabel As New Label()
            Dim myQty As New Label()
            Dim myUom As New Label()
            Dim myLine As New Label()

            'Creando menu contextual
            Dim myContextMenu As New ContextMenu
            Dim myMenuItem2 As New MenuItem

            With myMenuItem2
                .Text = My.Resources.MobileLang.ViewDetailSkuSelectLbl
                ' Every item menu shares MitSelect_Click, which finds the item again through the
                ' menu's SourceControl and the panel Tag.
                AddHandler .Click, AddressOf MitSelect_Click
            End With

            myContextMenu.MenuItems.Add(myMenuItem2)


            ' Add labels to Panel.
            myPanel.Controls.Add(myRefLabel)
            myPanel.Controls.Add(myPurchaseOrderLabel)
            myPanel.Controls.Add(myQty)
            myPanel.Controls.Add(myUom)
            myPanel.Controls.Add(myLine)

            myPanel.ContextMenu = myContextMenu
            myPanel.Dock = System.Windows.Forms.DockStyle.Top
            myPanel.Location = New System.Drawing.Point(0, 0)
            myPanel.Name = "ItemInfoPnl"
            ' MitSelect_Click reads this Tag back as VinLpnItemsVo4SDO, so it must stay the item
            ' object.
            myPanel.Tag = o
            myPanel.Parent = Me.PnlDetail

            ' SKU
            myRefLabel.Font = New Font("Tahoma", 8.0!, FontStyle.Bold)
            myRefLabel.ForeColor = Color.DarkBlue
            myRefLabel.Name = "ItemInfoCodeLblValue"
            myRefLabel.Text = o.MaiSku

            ' Descripcion
            myPurchaseOrderLabel.ForeColor = Color.Black
            myPurchaseOrderLabel.Name = "ItemInfoDescriptionLblValue"
            myPurchaseOrderLabel.Text = o.MaiDescription

            ' QTY
            myQty.ForeColor = Color.Black
            myQty.Name = "ItemInfoQtyLblValue"
            myQty.Text = o.LpiQty

            ' UOM
            myUom.ForeColor = Color.Black
            myUom.Name = "ItemInfoUomLblValue"
            myUom.Text = o.UomDescription

            ' Dock the Line to the bottom of the panel.
            myLine.Dock = System.Windows.Forms.DockStyle.Bottom

            myLine.Font = New Font("Tahoma", 8.0!, FontStyle.Bold)
            myLine.ForeColor = Color.DarkGray
            myLine.Name = "ItemInfoLineLbl"
            myLine.Text = "__________________________________"
            myLine.TextAlign = ContentAlignment.TopCenter

            HPanels.Add(id, myPanel)
        Catch ex As Exception
            System.Diagnostics.Debug.WriteLine(ex.Message)
        End Try
    End Sub

    Private Sub BtnChild_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub BtnBackChild_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Resets the search text and criteria and the panel key counter; it does not change Skip or
    ''' the current sort.
    ''' </summary>
    Private Sub ClearForm()
        Me.txtCriteria.Text = String.Empty
        Me.strCriteria = String.Empty
        CountPanel = 0
        Me.PnlDetail.Visible = True
    End Sub

    Private Sub MIBackForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The No button is the default, so an accidental Enter keeps the user on this form.
        If MessageBox.Show(My.Resources.MobileLang.AppPauseTaskQuestionMessage, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            BackForm_Action()
        End If
    End Sub

    ''' <summary>
    ''' Shows the stored parent and brings it to the front, then forces a garbage collection; this
    ''' form is not closed here. _FrmPadre must have been set by Initialize.
    ''' </summary>
    Private Sub BackForm_Action()
        _FrmPadre.Enabled = False
        _FrmPadre.Show()
        _FrmPadre.Enabled = True
        _FrmPadre.BringToFront()
        GC.Collect()
    End Sub

#Region "BW"

    Private mBW As System.ComponentModel.BackgroundWorker

    ''' <summary>
    ''' DoWork runs on a pool thread and RunWorkerCompleted returns to the UI thread, which is where
    ''' the panels are built.
    ''' </summary>
    Private Sub InitBW()
        mBW = New System.ComponentModel.BackgroundWorker()
        AddHandler mBW.RunWorkerCompleted, AddressOf mBW_RunWorkerCompleted
        AddHandler mBW.DoWork, AddressOf mBW_DoWork
        mBW.WorkerReportsProgress = True
        mBW.WorkerSupportsCancellation = True
    End Sub

    ''' <summary>
    ''' Clears the detail panel and HPanels first and stores CodeLpn and SkuValue, which mBW_DoWork
    ''' reads, then starts the worker with the offset. RunWorkerAsync throws
    ''' InvalidOperationException if the worker is still busy.
    ''' </summary>
    Private Sub RefreshLpnItemList(ByVal CurrentIndex As Integer, ByVal LpnCode As String, Optional ByVal Sku As String = Nothing)
        ' Indicate a long process
        Cursor.Current = Cursors.WaitCursor
        ' Clear Screen
        Me.PnlDetail.Controls.Clear()
        Me.HPanels.Clear()
        ' Update CodeLpn
        Me.CodeLpn = LpnCode
        Me.SkuValue = Sku
        ' Launch background process to retrieve dataset
        mBW.RunWorkerAsync(CurrentIndex)
    End Sub

    ''' <summary>
    ''' Written by mBW_DoWork on the worker thread and read by mBW_RunWorkerCompleted and the LPN
    ''' buttons on the UI thread.
    ''' </summary>
    Dim Lpn As BrireRa.VinLpnsVo6SDO
    Dim LpnItems() As BrireRa.VinLpnItemsVo4SDO
    Dim LpnItemsCount As Long
    Dim SkuValue As String

    ''' <summary>
    ''' Makes three service calls for the current owner and depot: the LPN header, one page of items
    ''' (offset CurrentIndex, FetchSize rows, optional SKU filter) and the total item count for the
    ''' same filter.
    ''' </summary>
    Private Sub mBW_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        Try
            Dim para As Integer = CType(e.Argument, Integer)
            ' Save CurrentIndex
            Me.CurrentIndex = para
            ' Load Lpn
            Lpn = _Definitions.ServiceMobile.VinLpnsVo6GetList(_Definitions.ctx.TmtOwner.OwnId, _
                                                               _Definitions.ctx.TmtDepot.DptId, _
                                                               Me.CodeLpn)

            ' Load Lpn Items
            LpnItems = _Definitions.ServiceMobile.VinLpnItemsVo4GetList( _
            Me.CurrentIndex, _
            Me.FetchSize, _
            _Definitions.ctx.TmtOwner.OwnId, _
            _Definitions.ctx.TmtDepot.DptId, _
            Me.CodeLpn, _
            SkuValue)

            LpnItemsCount = _Definitions.ServiceMobile.VinLpnItemsVo4RowCount( _
            _Definitions.ctx.TmtOwner.OwnId, _
            _Definitions.ctx.TmtDepot.DptId, _
            Me.CodeLpn, _
            SkuValue)

        Catch ex As Exception
            ' An exception thrown here reaches RunWorkerCompleted as e.Error instead of crashing
            ' the worker thread.
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Rethrows any worker error into its own Catch so it is shown in a message box. It returns
    ''' quietly when the LPN or its item page is Nothing, and otherwise adds one AddRef panel per
    ''' item.
    ''' </summary>
    Private Sub mBW_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
        Try
            If e.Error IsNot Nothing Then Throw e.Error
            If Lpn Is Nothing Then
                Return
            End If

            If LpnItems Is Nothing Then
                Return
            End If

            For Each RefModelo As BrireRa.VinLpnItemsVo4SDO In LpnItems
                AddRef(RefModelo)
            Next

            ' Calculate range of materials displayed
            Dim RefModelLpnItemsCount As Integer = LpnItems.Length
            ' Index just past the last shown item, e.g. CurrentIndex 10 with 3 items returned
            ' gives 10 + Min(5, 3) = 13.
            Dim _Max As Integer = Me.CurrentIndex + Math.Min(Me.FetchSize, RefModelLpnItemsCount)

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the current item page without a SKU filter; it needs an LPN already loaded.
    ''' </summary>
    Private Sub BtnRefreshLpn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Me.Lpn Is Nothing Then
            Return
        End If
        Me.SkuValue = ""
        RefreshLpnItemList(Me.CurrentIndex, Me.Lpn.LpnCode, Nothing)
    End Sub

    Private Sub BtnPreviousRangeLpn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Moves back one page, e.g. from offset 10 to 5; the value is passed on without a lower
        ' bound check, and Lpn must already be loaded.
        RefreshLpnItemList(Me.CurrentIndex - Me.FetchSize, Me.Lpn.LpnCode, Nothing)
    End Sub

    Private Sub BtnNextRangeLpn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Moves forward one page, e.g. from offset 5 to 10.
        RefreshLpnItemList(Me.CurrentIndex + Me.FetchSize, Me.Lpn.LpnCode, Nothing)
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

#End Region
    ''' <summary>
    ''' Opens the interface only for an LPN whose LpnInterface is "CI", after a confirmation that
    ''' defaults to No. It then reloads item page 0; that reload runs asynchronously, so the success
    ''' message can appear before the new panels do.
    ''' </summary>
    Private Sub BtnInterface_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If Me.Lpn Is Nothing Then
                Return
            End If
            If Me.Lpn.LpnInterface = "CI" Then
                If MessageBox.Show(My.Resources.MobileLang.LpnOIAlert, _
                                   My.Resources.MobileLang.AppMsgBoxConfirmTitle, _
                                   MessageBoxButtons.YesNo, _
                                   MessageBoxIcon.Question, _
                                   MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

                    Cursor.Current = Cursors.WaitCursor
                    _Definitions.ServiceMobile.LpnOpenInterface(Me.Lpn.LpnId, _Definitions.ctx.TscUser.UsrName)
                    Me.RefreshLpnItemList(0, Me.Lpn.LpnCode, Nothing)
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
            Cursor.Current = Cursors.Default()
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            Cursor.Current = Cursors.Default()
        End Try
    End Sub

    ''' <summary>
    ''' Recovers the clicked panel through the context menu's SourceControl and its Tag item, then
    ''' creates a new SKU detail form, stores it in _Definitions and opens it with that item's
    ''' owner, depot, line id and LPN code. Errors only go to Debug output.
    ''' </summary>
    Private Sub MitSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            _Definitions._QueryViewDetailSkuFrm = New QueryViewDetailSkuFrm
            Dim mnuItem As MenuItem = CType(sender, MenuItem)
            Dim cont As ContextMenu = mnuItem.Parent
            Dim myPanel As Panel = cont.SourceControl
            Dim test As BrireRa.VinLpnItemsVo4SDO = myPanel.Tag

            _Definitions._QueryViewDetailSkuFrm.Show()
            _Definitions._QueryViewDetailSkuFrm.Refresh()
            'Añadido para que el menú se abra completamente
            _Definitions._QueryViewDetailSkuFrm.Initialize(test.LpnOwnerId, test.LpnDepotId, test.LpiId, test.LpnCode)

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

    Private Sub BtnCodigoClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ClearCodigo()
            ClearForm()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Guardar rethrows its exceptions, and this handler is where they are shown.
    ''' </summary>
    Private Sub MitAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Guardar()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Saves an entry in stages. First it validates the dynamic combos and builds an "Id:Value"
    ''' list from them. After a confirmation it joins the serial numbers and adds the alternate
    ''' quantity to the inbound quantity. A second confirmation shows the total, formatted by
    ''' GetFormatQty, and then the form is cleared.
    ''' </summary>
    Private Sub Guardar()
        Try
            boolValidandoFechas = True
            Dim FechaGuardar As DateTime = Nothing
            Dim FechaVencimiento As DateTime = Nothing
            Dim CodigoBarras As Decimal = Nothing
            Dim Codigos As String = String.Empty
            Dim ComboBox As LanveTec.ComboBoxControl = Nothing
            Dim Indice_Fecha As Integer = 0
            Dim indice_CodigoBarras As Integer = 0
            Dim indice_Fecha_Vencimiento As Integer = 0
            Dim indice_Numero_Serie As Integer = 0
            Dim Indice_Lote As Integer = 0
            Dim Ubicacion As Integer = 0

            'Validaciones necesarias de los controles
            If Me.PnlDetail.Controls.Count > 7 Then
                For i As Integer = 8 To Me.PnlDetail.Controls.Count - 1
                    ComboBox = Me.PnlDetail.Controls(i)
                    If ComboBox.Requerido = Yes Then
                        ' A required combo with no selection stops the whole save and puts focus
                        ' on that combo.
                        If String.IsNullOrEmpty(CType(ComboBox.Combobox.SelectedValue, String)) Then
                            MessageBox.Show("Es necesario ingresar el " & ComboBox.Nombre & "", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                            ComboBox.Focus()
                            Exit Sub
                        End If
                    End If
                    ' The last combo gets no trailing comma, e.g. Ids 3 and 5 with values A and B
                    ' give "3:A,5:B".
                    If (i = Me.PnlDetail.Controls.Count - 1) Then
                        Codigos &= ComboBox.Id & ":" & Convert.ToString(ComboBox.Combobox.SelectedValue).Trim
                    Else
                        Codigos &= ComboBox.Id & ":" & Convert.ToString(ComboBox.Combobox.SelectedValue).Trim & ","
                    End If
                Next
            End If

            'Confirmación del BOFP
            If MessageBox.Show("Esta seguro que desea confirmar el LPN", "Confirmación", MessageBoxButtons.YesNo, MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                ' This local Lpn string hides the Lpn field inside this block; e.g. serials S1 and
                ' S2 give "S1,S2".
                Dim Lpn As String = String.Empty
                For Each item As String In SerialNumbers
                    If Lpn <> String.Empty Then Lpn &= ","
                    Lpn &= item
                Next

                ' If the handling unit differs from the inbound unit, the alternate quantity is
                ' added unchanged. Otherwise, if the inbound unit differs from the packing unit,
                ' it is multiplied by MaiPackaging, e.g. 2 × 12 adds 24. If all three match,
                ' nothing is added. numInboundQty is a field, so the sum carries over between
                ' calls.
                If UomHandlingId <> UomInboundId Then
                    numInboundQty += Me.numAltQty
                ElseIf UomInboundId <> UomPackingId Then
                    numInboundQty += (Me.numAltQty * MaiPackaging)
                End If

                Dim Cantidad As Decimal? = Util.CTypeNDecimal(numInboundQty)
                ' A quantity with no value shows the blank-quantity alert and stops the save.
                If Not Cantidad.HasValue Then
                    MessageBox.Show(My.Resources.MobileLang.TinInventoryTaskLineQtyIsBlank, My.Resources.MobileLang.AppMsgBoxNotValidAlert, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Exit Sub
                End If
                Me.UomPackingDescription = UomPackingDescription
                Me.UomPackingEachValue = MaiPackaging
                Dim confirmText As String = String.Format(My.Resources.MobileLang.TinInventoryTaskRcConfirm, GetFormatQty(Cantidad))
                If MessageBox.Show(confirmText, _
                                  My.Resources.MobileLang.AppMsgBoxConfirmTitle, _
                                  MessageBoxButtons.YesNo, _
                                  MessageBoxIcon.Exclamation, _
                                  MessageBoxDefaultButton.Button1) = DialogResult.Yes Then

                    'Limpieza de información del formulario
                    MessageBox.Show("Entrada guardada con exito", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    ClearForm()
                    ClearCodigo()
                    ' ClearLpn runs only when at least one serial number was joined.
                    If Lpn <> String.Empty Then ClearLpn()
                End If
            End If
        Catch ex As Exception
            Throw ex
        Finally
            boolValidandoFechas = False
        End Try
    End Sub

    ''' <summary>
    ''' When the handling and inbound units match, the text is just the quantity and the handling
    ''' unit. Otherwise it splits the quantity into whole packs and a remainder, e.g. 30 with 12 per
    ''' pack gives a line "2 &lt;packing&gt;" and a line "6 &lt;handling&gt;". A zero
    ''' UomPackingEachValue makes the Decimal division throw.
    ''' </summary>
    Private Function GetFormatQty(ByVal Cantidad As Decimal)
        Dim cont As Decimal
        Dim Restante As Decimal
        Dim Mensaje As String = String.Empty

        If UomHandlingId = UomInboundId Then
            Mensaje = Cantidad & " " & UomHandlingDescription
        Else
            cont = Math.Floor(Cantidad / UomPackingEachValue)
            Restante = Cantidad Mod UomPackingEachValue
            Mensaje = vbLf & cont & " " & UomPackingDescription.Trim
            If Restante > 0 Then
                Mensaje &= vbLf & Restante & " " & UomHandlingDescription
            End If
        End If

        Return Mensaje
    End Function

    ''' <summary>
    ''' Creates seven combos named Codigo_0 to Codigo_6, docked to the top of PnlDetail, and passes
    ''' each one to LoadDataControls before adding it.
    ''' </summary>
    Private Sub LoadControlsVariables()
        Try
            Dim ComboBox As LanveTec.ComboBoxControl = Nothing

            For i As Integer = 0 To 6 Step 1
                ComboBox = New LanveTec.ComboBoxControl
                ComboBox.Nombre = "Codigo_" & i
                ComboBox.Label.Text = ComboBox.Nombre & ":"
                ComboBox.Dock = System.Windows.Forms.DockStyle.Top
                LoadDataControls(ComboBox)
                ComboBox.Location = New System.Drawing.Point(0, 163 + numPosicionYDefecto)
                Me.PnlDetail.Controls.Add(ComboBox)
            Next


        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Sub LoadDataControls(ByVal CmbLista As LanveTec.ComboBoxControl)
        Try

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Clears the dataset rows and the list, fetches one page with the current criteria, sort, Skip
    ''' and Take, and loads the result into dsConsulta.materiales. The text length of every value
    ''' goes into dsConsulta.Columnas. On the first load it then builds the ListView columns and
    ''' sort rows. Finally it fills the list and updates the range label and the Next button.
    ''' </summary>
    Private Sub Search()
        Try
            Dim myNode As TreeNode
            Dim Buffer As String
            Dim hdrs() As String
            Dim copyLen As Long
            Dim i As Integer = 0
            Dim j As Integer = 0
            Dim w As Integer = 0
            Dim contW As Integer = 0
            'Indicadores para recorrer las filas y las columnas
            Dim x As Integer = 0
            'Listitem para al items del listview
            Dim lsi As ListViewItem
            Dim contColumnsWidth As Integer = 0
            Dim Wfactor As Integer = 3
            'Separador del texto
            Dim tmp As String = "|"
            Dim nRow As ConsultaDataSet.materialesRow = Nothing

            Dim k As Integer = 0
            Cursor.Current = Cursors.WaitCursor

            ' Only rows are cleared; the columns of materiales persist, which is why they are
            ' built only when the table has none.
            Me.dsConsulta.materiales.Clear()
            Me.ListView1.Items.Clear()

            ' Without a user sort, the second column ascending is requested, using the same
            ' one-based numbering as strOrdenamiento.
            If String.IsNullOrEmpty(strOrdenamiento) Then
                boolOrdenamiento = False
                Me.lblOrdenamiento.Text = "Por Defecto"
                hdrs = _Definitions.ServiceMobile.findOutboundOrdersVo1ResultSet(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, strCriteria, "2 ASC", Skip, Take)
            Else
                boolOrdenamiento = True
                Me.lblOrdenamiento.Text = strOrdenamiento
                hdrs = _Definitions.ServiceMobile.findOutboundOrdersVo1ResultSet(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, strCriteria, strOrdenamiento, Skip, Take)
            End If

            'Carga datos en el dataset
            If Not IsNothing(hdrs) Then
                Buffer = String.Empty
                For i = 0 To hdrs.Length - 1

                    Select Case i

                        Case 0
                            ' Integer.Parse throws FormatException if the count is not numeric,
                            ' which ends in the Catch below.
                            EstimateRowCount = Integer.Parse(hdrs(i))

                        Case 1

                            ' Headers are turned into column names by removing spaces and
                            ' replacing "/" and "-" with "_", e.g. "Fecha Pedido/Entrega" becomes
                            ' "FechaPedido_Entrega". Two headers that end up with the same name
                            ' make Columns.Add throw.
                            If Me.dsConsulta.materiales.Columns.Count = 0 Then
                                For l = 0 To hdrs(i).Split(tmp).Length - 1

                                    Buffer = hdrs(i).Split(tmp)(l)
                                    strNombreColumna = Buffer.Replace(" ", "").Replace("/", "_").Replace("-", "_")
                                    Me.dsConsulta.materiales.Columns.Add(strNombreColumna, System.Type.GetType("System.String"))

                                Next l

                                ' Columnas gets a Long column with the same name for each data
                                ' column, so Compute("max(Name)") later returns the longest value
                                ' length.
                                For m = 0 To Me.dsConsulta.materiales.Columns.Count - 1
                                    Me.dsConsulta.Columnas.Columns.Add(Me.dsConsulta.materiales.Columns(m).ColumnName, GetType(Long))

                                Next m

                            End If

                        Case Else

                            ' Values are taken by position; a row with fewer fields than columns
                            ' throws IndexOutOfRangeException, and extra fields are ignored.
                            j = 0
                            nRow = Me.dsConsulta.materiales.NewmaterialesRow
                            RowColumna = Me.dsConsulta.Columnas.NewColumnasRow 'crear la fila para darle el tamaño

                            For n = 0 To Me.dsConsulta.materiales.Columns.Count - 1

                                nRow.Item(j) = hdrs(i).Split(tmp)(n)
                                RowColumna(j) = hdrs(i).Split(tmp)(n).Length
                                j += 1

                            Next n
                            Me.dsConsulta.materiales.AddmaterialesRow(nRow)
                            Me.dsConsulta.Columnas.AddColumnasRow(RowColumna)
                    End Select
                Next
            Else

                ' With no result the list stays empty, because it was cleared above.
                MessageBox.Show("No hay datos para el filtro seleccionado", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

            End If

            'Carga datos en el listview
            If Not Me.boolInitialize Then
                For i = 0 To Me.dsConsulta.materiales.Columns.Count - 1

                    Buffer = Me.dsConsulta.materiales.Columns(i).ColumnName.Replace(" ", "").Replace("/", "_").Replace("-", "_")
                    strNombreColumna = Buffer
                    contColumnsWidth = 0
                    If Not Buffer = "No." Then
                        contW = 10
                        Wfactor = 3
                        ' si el encabezado es mayor o igual que el valor tomo el encabezado
                        If CInt(Me.dsConsulta.Columnas.Compute("max(" & strNombreColumna & ")", "")) <= Me.dsConsulta.materiales.Columns(i).Caption.Length Then
                            contColumnsWidth = Me.dsConsulta.materiales.Columns(i).Caption.Length * contW
                        ElseIf CInt(Me.dsConsulta.Columnas.Compute("max(" & strNombreColumna & ")", "")) > 25 Then 'si la longitud es mayor que 25 agrego el factor
                            contColumnsWidth = CInt(Me.dsConsulta.Columnas.Compute("max(" & strNombreColumna & ")", "")) * Wfactor
                        Else
                            contColumnsWidth = CInt(Me.dsConsulta.Columnas.Compute("max(" & strNombreColumna & ")", "")) * contW
                        End If
                    End If
                    ' The sanitized name becomes the column key and the caption the visible
                    ' header; ColumnClick later adds the ">" or "<" prefix to this text.
                    Me.ListView1.Columns.Add(strNombreColumna, contColumnsWidth, HorizontalAlignment.Left).Text = Me.dsConsulta.materiales.Columns(i).Caption
                    ' The sort row's idcolumna (k) matches the ListView column index, which is how
                    ' ListView1_ColumnClick finds it from e.Column.
                    _Definitions.dtOrdenamiento.Rows.Add(New Object() {k, Me.dsConsulta.materiales.Columns(i).Caption, "", 0})
                    k += 1
                Next
                Me.boolInitialize = True
            End If

            If Me.dsConsulta.materiales.Count > 0 Then
                lsi = New ListViewItem
                'Recorre materiales
                For w = 0 To Me.dsConsulta.materiales.Count - 1

                    lsi = New ListViewItem
                    'Recorre columnas
                    For x = 0 To Me.dsConsulta.materiales.Columns.Count - 1
                        'Ingresa al listview
                        If x = 0 Then
                            ' A new ListViewItem already has SubItems(0), so the first value
                            ' overwrites it and the rest are appended.
                            lsi.SubItems(0).Text = Me.dsConsulta.materiales(w)(x).ToString
                        Else
                            lsi.SubItems.Add(Me.dsConsulta.materiales(w)(x).ToString)
                        End If

                    Next

                    Me.ListView1.Items.Add(lsi)

                Next

                If Me.Skip = 1 Then
                    ' The range label's upper bound is capped at the total, e.g. Skip 21, Take 20,
                    ' total 45 gives "21 al 40 de 45", and Skip 41 gives "41 al 45 de 45".
                    Me.LblRange.Text = String.Format("{0} al {1} de {2}", Me.Skip, Math.Min(Me.Take, Me.EstimateRowCount), Me.EstimateRowCount)
                Else
                    Me.LblRange.Text = String.Format("{0} al {1} de {2}", Me.Skip, Math.Min(Me.Skip + Me.Take - 1, Me.EstimateRowCount), Me.EstimateRowCount)
                End If

                ' Next is enabled only if another page starts within the total: 21 + 20 = 41 ≤ 45
                ' is enabled, and 41 + 20 = 61 > 45 is disabled.
                Me.BtnNextRange.Enabled = (Me.Skip + Me.Take) <= Me.EstimateRowCount

            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Fills a combo from a cached item list. FieldListId must have a value, or .Value throws.
    ''' Boxing a Long? that has a value yields a boxed Long, so storing under FieldListId and
    ''' reading under FieldListId.Value use the same key.
    ''' </summary>
    Private Sub InitializeField(ByRef LblField As Label, ByRef CmbField As LanveTec.ComboBoxControl, ByVal FieldLabel As String, ByVal FieldListId As Long?)
        LblField.Text = FieldLabel

        If Not AttrubuteLists.ContainsKey(FieldListId.Value) Then
            AttrubuteLists(FieldListId) = _Definitions.ServiceMobile.TmtItemlistValuesGetByList(FieldListId.Value)
        End If
        Dim ItemlistValues() As BrireRa.TmtItemlistValuesVOSDO = AttrubuteLists(FieldListId.Value)

        CmbField.Combobox.DataSource = ItemlistValues.ToArray
        CmbField.Combobox.DisplayMember = "IlvDescription"
        CmbField.Combobox.ValueMember = "IlvId"

        ' A label value takes precedence over the default value; when both are 0, the combo keeps
        ' whatever its data binding selects first.
        If CmbField.ValorEtiqueta <> 0 Then
            CmbField.Combobox.SelectedValue = CmbField.ValorEtiqueta
        Else
            If CmbField.ValorPorDefecto <> 0 Then
                CmbField.Combobox.SelectedValue = CmbField.ValorPorDefecto
            End If
        End If

        If CmbField.SoloLectura = Yes Then
            CmbField.Combobox.Enabled = False
        End If

        CmbField.Visible = True
    End Sub

    ''' <summary>
    ''' Returns to the parent without the confirmation that MIBackForm_Click asks for.
    ''' </summary>
    Private Sub MitAtras_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MitAtras.Click
        Try
            boolValidandoFechas = True
            BackForm_Action()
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

    ''' <summary>
    ''' Resets paging before the first navigation and disables both range buttons; Search and the
    ''' range clicks enable them again.
    ''' </summary>
    Private Sub PickingOrderViewListFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            'CALCULAR RANGOS DE NAVEGACION
            Skip = 1
            EstimateRowCount = 0
            Me.BtnPreviousRange.Enabled = False
            Me.BtnNextRange.Enabled = False
        Catch ex As Exception
            Diagnostics.Debug.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the order detail form for the first selected row, passing the text of its second
    ''' column. One form instance is kept in _Definitions and reused. If the dialog returns OK, the
    ''' list is searched again. Errors only go to Debug output.
    ''' </summary>
    Private Sub MitAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MitAgregar.Click
        Try
            Cursor.Current = Cursors.WaitCursor
            If Me.ListView1.SelectedIndices.Count > 0 Then

                If _Definitions._BtnPickingOrderView Is Nothing Then
                    _Definitions._BtnPickingOrderView = New PickingOrderViewFrm
                End If
                _Definitions._BtnPickingOrderView.Initialize(Me, Me.ListView1.Items(Me.ListView1.SelectedIndices(0)).SubItems(1).Text)
                If _Definitions._BtnPickingOrderView.ShowDialog() = DialogResult.OK Then
                    Search()
                End If
            Else
                MessageBox.Show("Es necesario seleccionar un pedido")
            End If

        Catch ex As Exception
            Debug.WriteLine(ex.Message)

        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Sub

    Private Sub MitEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub

    Private Sub MitEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Enter commits the typed text as the criteria, empties the box and goes back to the first
    ''' page before searching.
    ''' </summary>
    Private Sub txtCriteria_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCriteria.KeyUp
        Try
            If e.KeyCode = Keys.Enter Then
                Me.strCriteria = Me.txtCriteria.Text
                Me.txtCriteria.Text = String.Empty
                Skip = 1
                Me.Search()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub BtnPreviousRange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreviousRange.Click
        Try
            ' Moves back one page only when the start would stay ≥ 1, e.g. Skip 41 with Take 20
            ' gives 21, then 1; at 1 nothing is fetched. Both buttons are recalculated afterwards.
            If (Me.Skip - Me.Take) >= 1 Then
                Me.Skip = Me.Skip - Me.Take
                Me.Search()
            End If
            Me.BtnPreviousRange.Enabled = (Me.Skip - Me.Take) >= 1
            Me.BtnNextRange.Enabled = (Me.Skip + Me.Take) <= Me.EstimateRowCount

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub BtnNextRange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNextRange.Click
        Try
            ' Moves forward only when the next page starts within the total, e.g. Skip 21 with
            ' Take 20 and total 45 gives 41; from 41 (61 > 45) nothing is fetched.
            If (Me.Skip + Me.Take) <= Me.EstimateRowCount Then
                Me.Skip = Me.Skip + Me.Take
                Me.Search()
            End If
            Me.BtnPreviousRange.Enabled = (Me.Skip - Me.Take) >= 1
            Me.BtnNextRange.Enabled = (Me.Skip + Me.Take) <= Me.EstimateRowCount
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub MitSeleccionarLote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub btnRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' A header that already contains "&gt;" (ascending) switches to DESC; any other header,
    ''' including "&lt;", switches to ASC. So repeated clicks toggle "Cliente" → "&gt;Cliente" →
    ''' "&lt;Cliente" → "&gt;Cliente". The full sort string is then rebuilt from every sorted column
    ''' and the list is searched again.
    ''' </summary>
    Private Sub ListView1_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListView1.ColumnClick
        Try
            Dim drOrdenamiento() As DataRow
            Dim drOrdenamiento1() As DataRow
            Dim orden As Boolean
            numColumna = e.Column
            orden = True
            If ListView1.Columns(e.Column).Text.Split(">").Length > 1 Then
                orden = False
            End If
            drOrdenamiento = _Definitions.dtOrdenamiento.Select("idcolumna = " & numColumna & "", "")
            If drOrdenamiento.Length > 0 Then
                If orden Then
                    drOrdenamiento(0).Item("ordenamiento") = "ASC"
                Else
                    drOrdenamiento(0).Item("ordenamiento") = "DESC"
                End If
                ' orden decides the position of this column in the combined sort. It comes from
                ' numColumnClick, which each click and Initialize increment and Restaurar resets
                ' to 0.
                drOrdenamiento(0).Item("orden") = numColumnClick
                numColumnClick += 1
            End If
            strOrdenamiento = String.Empty
            ' Only columns that have a direction take part, ordered by when they were last
            ' clicked, with one-based numbers, e.g. index 2 clicked before index 0 gives "3 ASC,1
            ' ASC".
            drOrdenamiento1 = _Definitions.dtOrdenamiento.Select("ordenamiento <> ''", "orden asc")
            For i As Integer = 0 To drOrdenamiento1.Length - 1
                If i = drOrdenamiento1.Length - 1 Then
                    strOrdenamiento &= drOrdenamiento1(i).Item("idcolumna") + 1 & " " & drOrdenamiento1(i).Item("ordenamiento")
                Else
                    strOrdenamiento &= drOrdenamiento1(i).Item("idcolumna") + 1 & " " & drOrdenamiento1(i).Item("ordenamiento") & ","
                End If
            Next
            If drOrdenamiento(0).Item("ordenamiento") = "ASC" Then
                ' The marker is put in front of the stored column name rather than the current
                ' header text, so markers never pile up.
                ListView1.Columns(e.Column).Text = ">" & drOrdenamiento(0).Item("nombrecolumna")
            End If
            If drOrdenamiento(0).Item("ordenamiento") = "DESC" Then
                ListView1.Columns(e.Column).Text = "<" & drOrdenamiento(0).Item("nombrecolumna")
            End If

            Me.Search()
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Runs the same reset as BtnRefresh_Click.
    ''' </summary>
    Private Sub btnRestaurar_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestaurar.Click
        Try
            Cursor.Current = Cursors.WaitCursor
            Restaurar()
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub BtnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRefresh.Click
        Try
            Cursor.Current = Cursors.WaitCursor
            Restaurar()
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Strips the sort markers from the headers, clears every direction and position in
    ''' dtOrdenamiento and resets the click counter, then searches again. Skip is kept, so the same
    ''' page is reloaded in the default order.
    ''' </summary>
    Private Sub Restaurar()
        Try
            Dim m As Integer = 0
            strOrdenamiento = String.Empty
            numColumnClick = 0
            For m = 0 To ListView1.Columns.Count - 1
                ListView1.Columns(m).Text = ListView1.Columns(m).Text.Replace("<", "").Replace(">", "")
            Next
            For i As Integer = 0 To _Definitions.dtOrdenamiento.Rows.Count - 1
                _Definitions.dtOrdenamiento.Rows(i).Item("ordenamiento") = ""
                _Definitions.dtOrdenamiento.Rows(i).Item("orden") = 0
            Next
            Search()
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Gives the column chooser the whole dataset and shows its panel on top; Initialize hides the
    ''' panel again.
    ''' </summary>
    Private Sub btnVerColumnas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerColumnas.Click
        Try
            GridColumnsShowControl1.Initialize(dsConsulta)
            Me.pnlColumns.Visible = True
            Me.pnlColumns.BringToFront()
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' "Ver columnas" is enabled only while the current page has rows.
    ''' </summary>
    Private Sub btnRestaurar_Popup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestaurar.Popup
        If Me.dsConsulta.materiales.Count > 0 Then
            Me.btnVerColumnas.Enabled = True
        Else
            Me.btnVerColumnas.Enabled = False
        End If

    End Sub

#End Region

End Class
