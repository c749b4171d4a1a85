' Lets the user replace the material on one LPN item row passed in from the outbound order form.
' Initialize stores that row and calls RefreshLpnItemList, which copies the LPN filter and the
' business-rules checkbox into fields and starts a BackgroundWorker. The worker queries the
' service for materials with the same SKU, and the completion handler parses the returned string
' array into dsConsulta.materiales and a checkable ListView. The user edits quantities and checks
' rows, and a running total is kept in numCantidadSeleccionada. Accepting sends the checked
' LpnItemIds and quantities to swapFaultyMaterial and returns to the order form.
Imports DalvoDex.BrireRa
Imports System.Data.SqlServerCe
Imports System.ComponentModel

Public Class OutboundOrderModifyItemFrm

#Region " Declaraciones Generales "

    Dim DalvodexAMService As BrireRa.DalvodexAMService
    Dim CountPanel As Integer = 0
    Dim EstimateRowCount As Long
    ''' <summary>
    ''' Order task received in Initialize; its TskOrderId identifies the order in every service call
    ''' that changes data.
    ''' </summary>
    Dim Task As VmtTasksVo1SDO
    Const FetchStart As Integer = 0
    Const FetchSize As Integer = 5
    Private CurrentIndex As Integer
    Private Skip As Integer
    ''' <summary>
    ''' Page size sent with Skip to the search service; Initialize sets Skip to 1.
    ''' </summary>
    Private Take As Integer = 20
    Private CodeLpn As String
    Private numColumna As Integer = 0
    Private strNombreColumna As String = ""
    ''' <summary>
    ''' Width multiplier per character for ListView columns; the completion handler sets it to 10
    ''' before each use.
    ''' </summary>
    Dim numUnidadBase As Integer = 7

    ''' <summary>
    ''' Row received from the outbound order form; its Sku, Unidades and LpnItemId drive the search,
    ''' the total label and the swap.
    ''' </summary>
    Private _RowLpn As DataRow = Nothing
    ''' <summary>
    ''' Sum of sub-item 4 over the checked ListView items, kept up to date by ListView1_ItemCheck
    ''' and recomputed by InitCantidadSeleccionada.
    ''' </summary>
    Private numCantidadSeleccionada As Integer = 0

    Dim mBW As BackgroundWorker
    ''' <summary>
    ''' blnBuscando is True while the worker runs; a refresh requested during that time only sets
    ''' blnRepetirBusqueda, and the completion handler then runs one more refresh.
    ''' </summary>
    Private blnBuscando As Boolean = False
    Private blnRepetirBusqueda As Boolean = False
    Dim Lpn As VinLpnsVo6SDO
    Dim LpnItems As VinLpnItemsVo4SDO()
    Dim LpnItemsCount As Long
    Dim SkuValue As String

    'Indica si se aplican o no las reglas de negocio
    Private strBusinessRules As String = "N"
    ''' <summary>
    ''' Copy of txtLpn taken on the UI thread, so the worker reads this field and not the control.
    ''' </summary>
    Dim strLpnCode As String = String.Empty
#End Region

#Region " Declaraciones y Constructor "
    ''' <summary>
    ''' Raw service response shared between worker and completion handler: entry 0 is the row count,
    ''' entry 1 the pipe-separated column names, and later entries the pipe-separated data rows.
    ''' </summary>
    Dim result() As String = Nothing

    Public Sub New()
        InitializeComponent()
        SetResources()
        LblContainer.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        ClearForm()
        InitBW()
    End Sub

#End Region

#Region " Metodos del Formulario "

    Private Sub OutboundOrderModifyItemFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Binds the binding source to the dataset whose materiales table the completion
            ' handler fills.
            Me.bsLpnItems.DataSource = Me.dsConsulta
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub

    Private Sub SetResources()
        Me.Text = My.Resources.MobileLang.AppName
        Me.LblTitle.Text = My.Resources.MobileLang.OutboundOrderFrmTitleLbl
        Me.LblContainer.Text = My.Resources.MobileLang.AppLpnLbl
    End Sub

    ''' <summary>
    ''' Must run before the form is used, because every search and total reads _RowLpn. lblCantidad
    ''' set here is replaced with "0 / Unidades" when RefreshLpnItemList recomputes the selected
    ''' total.
    ''' </summary>
    Public Sub Initialize(ByVal Task As VmtTasksVo1SDO, ByVal RowLpn As DataRow, ByVal CodeLpn As String)
        _RowLpn = RowLpn
        Me.CodeLpn = CodeLpn
        Me.Task = Task
        Me.LblCurrentUser.Text = _Definitions.ctx.TscUser.UsrName

        Me.Task = Task

        Me.LblTitle.Text = My.Resources.MobileLang.OutboundOrderModifyItemFrmTitle
        Me.ClearForm()

        SetGrid()
        Me.lblSku.Text = _RowLpn("Sku").ToString
        Me.lblDescripcion.Text = CType(_RowLpn("Descripcion"), String)
        Me.lblCantidad.Text = CType(_RowLpn("Unidades"), String)
        ' Skip starts at 1 for the first page of Take rows.
        Me.Skip = 1
        RefreshLpnItemList()
    End Sub

#End Region

#Region " Metodos Privados "

    Private Sub ClearForm()
        Me.txtLpn.Text = ""
        Me.lblSku.Text = ""
        Me.CountPanel = 0
        Me.txtLpn.Focus()
    End Sub

    Private Sub ClearPanel()
        Me.SkuValue = ""
        Me.txtLpn.Text = ""
        Me.lblSku.Text = ""
    End Sub

    Private Sub MIBackForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MIBackForm.Click
        BackForm_Action(True)
    End Sub

    ''' <summary>
    ''' Shows the outbound order form again and refreshes its item list for CodeLpn so that it
    ''' reflects any swap made here.
    ''' </summary>
    Private Sub BackForm_Action(ByVal IsPause As Boolean)
        _Definitions._OutboundOrderFrm.Enabled = False
        _Definitions._OutboundOrderFrm.Show()
        _Definitions._OutboundOrderFrm.Enabled = True
        _Definitions._OutboundOrderFrm.RefreshLpnItemList(0, CodeLpn, Nothing)
        _Definitions._OutboundOrderFrm.BringToFront()
    End Sub

    Private Sub BtnCancel_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Reloads the form from the stored task and row, which discards any quantity edits and
        ' checks.
        Me.Initialize(Me.Task, Me._RowLpn, Me.CodeLpn)
    End Sub

    Private Sub BtnSaveChanges_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If MessageBox.Show(My.Resources.MobileLang.OutboundOrderLpnFrmConfirm, _
                               My.Resources.MobileLang.AppMsgBoxConfirmTitle, _
                               MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then

                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                Dim strlinea As String = String.Empty
                ' Builds "LpnItemId,Unidades" pairs from the dataset rows, joined by ";" with none
                ' after the last, e.g. ids 15 and 22 with units 3 and 5 give "15,3;22,5".
                ' Quantities edited only in the ListView are not included.
                Dim numLength As Integer = Me.dsConsulta.materiales.Count - 1

                For i As Integer = 0 To numLength
                    strlinea = strlinea & Me.dsConsulta.materiales(i).Item("LpnItemId").ToString.Trim & "," & Me.dsConsulta.materiales(i).Item("Unidades").ToString
                    If Not i = numLength Then
                        strlinea = strlinea & ";"
                    End If
                Next
                Me.DalvodexAMService.createOuboundOrderLine2(Task.TskOrderId, strlinea, _Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, _Definitions.ctx.TscUser.UsrName)
                MessageBox.Show(My.Resources.MobileLang.OutboundOrderLpnEndAlert, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                Me.Initialize(Me.Task, Me._RowLpn, Me.CodeLpn)
            End If
        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

#End Region

#Region " Tareas Sincronas "

    Private Sub InitBW()
        mBW = New BackgroundWorker()
        AddHandler mBW.RunWorkerCompleted, AddressOf mBW_RunWorkerCompleted
        AddHandler mBW.DoWork, AddressOf mBW_DoWork
        mBW.WorkerReportsProgress = True
        mBW.WorkerSupportsCancellation = True
    End Sub

    ''' <summary>
    ''' Entry point for every search. If a search is running, it only records that one more search
    ''' is needed.
    ''' </summary>
    Private Sub RefreshLpnItemList()
        If blnBuscando Then
            blnRepetirBusqueda = True
            Exit Sub
        End If
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        If (Me.DalvodexAMService Is Nothing) Then
            Me.DalvodexAMService = New BrireRa.DalvodexAMService
        End If
        ' Snapshot the LPN filter and rules flag before the worker starts, then clear the textbox
        ' for the next scan.
        strLpnCode = String.Empty
        If Not (String.IsNullOrEmpty(Me.txtLpn.Text)) Then
            strLpnCode = Me.txtLpn.Text
        End If

        Me.txtLpn.Text = ""
        strBusinessRules = "N"
        If Me.chkAplicarReglas.Checked() Then
            strBusinessRules = "Y"
        End If
        Me.SetGrid()
        ' Runs after SetGrid has emptied the ListView, so the total resets to 0 and the label
        ' shows "0 / Unidades".
        InitCantidadSeleccionada()
        blnBuscando = True
        Me.mBW.RunWorkerAsync(CurrentIndex)
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. It passes the SKU of _RowLpn, the LPN snapshot, "Y"/"N" for
    ''' business rules, a "1 DESC" sort and the Skip/Take page to the service. The argument passed
    ''' to RunWorkerAsync is not read.
    ''' </summary>
    Private Sub mBW_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        Try
            CurrentIndex = CurrentIndex
            result = Nothing
            result = Me.DalvodexAMService.findTinMaterialBySkuVOCriteria(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, _RowLpn.Item("Sku").ToString, strLpnCode, Me.strBusinessRules, "1 DESC", Me.Skip, Me.Take)
        Catch ex As Exception
            ' An exception rethrown here reaches RunWorkerCompleted as e.Error.
            Throw ex
        Finally
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        End Try
    End Sub

    Private Sub SetGrid()
        Me.dsConsulta.materiales.Rows.Clear()
        Me.ListView1.Items.Clear()
    End Sub

    ''' <summary>
    ''' Runs on the UI thread after the worker. It turns result into dataset rows, then sizes
    ''' ListView columns and adds one checkable item per row. The Finally block always clears
    ''' blnBuscando and runs any queued refresh, including after the early Exit Sub on error.
    ''' </summary>
    Private Sub mBW_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
        Try
            If e.Error IsNot Nothing Then
                MessageBox.Show(e.Error.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If
            Dim row As ConsultaDataSet.materialesRow = Nothing
            Dim Delimitador As String = "|"
            Dim i As Integer = 0
            If result IsNot Nothing Then 'Procesa el resultado
                EstimateRowCount = 0

                ' The grid is cleared only when the response has entries, so an empty array leaves
                ' EstimateRowCount at 0 and leads to the not-found message.
                If result.Length > 0 Then
                    SetGrid()
                End If

                For f As Integer = 0 To result.Length - 1

                    Select Case f
                        Case 0 'RowCount estimado
                            EstimateRowCount = Integer.Parse(result(f))
                            Continue For
                        Case 1 ' Get column names
                            Dim Value As String = result(f)
                            For Each token As String In Value.Split(New Char() {Delimitador})
                                ' Column names drop spaces and turn "/" and "-" into "_", e.g.
                                ' "Cod Lote/Serie" becomes "CodLote_Serie". The same rule is used
                                ' again below to look columns up.
                                strNombreColumna = token.Replace(" ", "").Replace("/", "_").Replace("-", "_")
                                If Not Me.dsConsulta.materiales.Columns.Contains(strNombreColumna) Then
                                    Me.dsConsulta.materiales.Columns.Add(strNombreColumna, Type.GetType("System.String"))
                                End If
                            Next
                            Continue For
                    End Select
                    i = 0
                    row = Me.dsConsulta.materiales.NewmaterialesRow
                    ' Tokens fill the row by position, so each data line must follow the header
                    ' order. A line with more tokens than columns raises an error that the outer
                    ' Catch shows.
                    For Each token As String In result(f).Split(New Char() {Delimitador})
                        row(i) = token
                        i = i + 1
                    Next
                    Me.dsConsulta.materiales.AddmaterialesRow(row)
                Next
            End If

            If EstimateRowCount > 0 Then
                Me.ListView1.Columns.Clear()
                Me.ListView1.Items.Clear()
                ' Narrow leading column that lines up with the checkbox; each item's own text
                ' stays empty, so its data begins at sub-item 1.
                Me.ListView1.Columns.Add("X", 20, HorizontalAlignment.Center)
                Dim numTamano As Integer = 0
                If result IsNot Nothing Then
                    For l As Integer = 0 To (result(1).Split(New Char() {Delimitador})).Length - 1
                        Dim label As String = (result(1).Split(New Char() {Delimitador}))(l).ToString
                        strNombreColumna = label.Replace(" ", "").Replace("/", "_").Replace("-", "_")

                        If Not label = "No." Then
                            numUnidadBase = 10
                            ' Compute("max(col)") on a string column returns the greatest value in
                            ' text order, and that value's length is used. The width is 10 times
                            ' the longer of the value length and the label length, e.g. label
                            ' "Unidades" with max "120" gives 8 × 10 = 80. "No." always gets 34.
                            If CInt(Me.dsConsulta.materiales.Compute("max(" & strNombreColumna & ")", "").ToString.Length.ToString) < CInt(strNombreColumna.Length.ToString) Then
                                numTamano = CInt(label.Length.ToString) * numUnidadBase
                            Else
                                numTamano = CInt(Me.dsConsulta.materiales.Compute("max(" & strNombreColumna & ")", "").ToString.Length.ToString) * numUnidadBase
                            End If
                        Else
                            numTamano = 34
                        End If
                        ' Assumes header position l matches table column position l.
                        Me.dsConsulta.materiales.Columns(l).MaxLength = numTamano
                        ' LpnItemId is kept in the item Tag and not shown as a column.
                        If Not label = "LpnItemId" Then
                            Me.ListView1.Columns.Add(Me.dsConsulta.materiales.Columns(l).ColumnName, numTamano, HorizontalAlignment.Left)
                        End If
                    Next
                    Dim lvi As New ListViewItem
                    Dim LpnItemId As String = String.Empty
                    For l As Integer = 0 To Me.dsConsulta.materiales.Rows.Count - 1
                        LpnItemId = String.Empty
                        lvi = New ListViewItem
                        For col As Integer = 0 To Me.dsConsulta.materiales.Columns.Count - 1
                            If Me.dsConsulta.materiales.Columns(col).ColumnName.Trim = "LpnItemId" Then
                                LpnItemId = Me.dsConsulta.materiales.Rows(l).Item(col).ToString
                            Else
                                lvi.SubItems.Add(Me.dsConsulta.materiales.Rows(l).Item(col).ToString)
                            End If
                        Next
                        ' The Tag holds the row's LpnItemId, which mitAceptar reads when building
                        ' the swap string.
                        Me.ListView1.Items.Add(lvi).Tag = LpnItemId
                    Next
                End If
            Else
                MessageBox.Show("No se encontro información para el item seleccionado")
            End If
        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            blnBuscando = False
            If blnRepetirBusqueda Then
                blnRepetirBusqueda = False
                RefreshLpnItemList()
            End If
        End Try
    End Sub

    Private Sub TxtLpn_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLpn.KeyUp
        Try
            'Analiza el keycode
            If (e.KeyCode = Keys.Enter) Then
                'Lanza la lectura en el Thread
                If (Me.txtLpn.Text.Trim <> "") Then
                    Dim value As String = Me.txtLpn.Text
                    SetGrid()
                    ' Enter with a non-empty LPN starts a filtered search; RefreshLpnItemList
                    ' copies the text and then clears the box.
                    RefreshLpnItemList()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            Exit Sub
        End Try
    End Sub

    Private Sub BtnRefreshLpn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If (Me.Lpn Is Nothing) Then
            Exit Sub
        End If
        Me.SkuValue = ""
        RefreshLpnItemList()
    End Sub

    ''' <summary>
    ''' Counts checked items so mitAceptar knows when the last separator has been written.
    ''' </summary>
    Private Function ItemsSeleccionados() As Integer
        Try
            Dim numTotal As Integer = 0
            For m As Integer = 0 To Me.ListView1.Items.Count - 1
                If Me.ListView1.Items(m).Checked Then
                    numTotal = numTotal + 1
                End If
            Next
            Return numTotal
        Catch ex As Exception
            Throw ex
        End Try

    End Function
    Private Sub mitAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mitAceptar.Click
        Try

            Dim numCantidadSeleccionados As Integer = ItemsSeleccionados()

            If numCantidadSeleccionados > 0 Then
                If MessageBox.Show("Esta seguro que desea cambiar el material", My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    Dim numLength As Integer = Me.ListView1.Items.Count - 1
                    Dim strLpnItems As String = String.Empty
                    Dim intItems As Integer = 0
                    For i As Integer = 0 To numLength
                        If Me.ListView1.Items(i).Checked Then
                            ' Pairs are "LpnItemId,quantity" from the Tag and sub-item 4, with ";"
                            ' between them but not after the last one; two checked items with tags
                            ' 15 and 22 and quantities 3 and 5 give "15,3;22,5".
                            strLpnItems = strLpnItems & Me.ListView1.Items(i).Tag.ToString.Trim & "," & Me.ListView1.Items(i).SubItems(4).Text.Trim
                            intItems = intItems + 1
                            If Not (numCantidadSeleccionados = intItems) Then
                                strLpnItems = strLpnItems & ";"
                            End If
                        End If
                    Next

                    ' Sends the original row's LpnItemId and units together with the chosen
                    ' replacements, then returns to the order form. A service exception skips the
                    ' return and is shown to the user.
                    Me.DalvodexAMService.swapFaultyMaterial(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, CType(Task.TskOrderId, Long), CType(Me._RowLpn.Item("LpnItemId"), Long), CType(Me._RowLpn.Item("Unidades"), Decimal), strLpnItems, _Definitions.ctx.TscUser.UsrName)

                    BackForm_Action(False)

                End If
            Else
                MessageBox.Show("Es necesario seleccionar un material", My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Changing the rules checkbox runs the search again with the new "Y"/"N" flag.
    ''' </summary>
    Private Sub chkAplicarReglas_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAplicarReglas.CheckStateChanged
        Try
            Me.RefreshLpnItemList()
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub

    Private Sub ListView1_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.ItemActivate
        Try
            Me.CambiarCantidad()
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the quantity panel prefilled with sub-item 4 of the first selected item. With no
    ''' selection, SelectedIndices(0) throws and the callers only log the error.
    ''' </summary>
    Private Sub CambiarCantidad()
        Try
            Me.pnlCantidad.Visible = False
            Dim strNumero As String = Me.ListView1.Items.Item(Me.ListView1.SelectedIndices(0)).SubItems(4).Text
            Me.txtCantidad.Visible = True
            Me.pnlCantidad.Visible = True
            Me.txtCantidad.Text = strNumero
            Me.txtCantidad.SelectAll()
            Me.txtCantidad.Focus()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub txtCantidad_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCantidad.KeyUp
        Try
            If (e.KeyCode = Keys.Enter) Then
                ' The edited text goes straight into sub-item 4, and the total is then rebuilt
                ' from all checked items so that a changed quantity on a checked row is counted.
                Me.ListView1.Items.Item(Me.ListView1.SelectedIndices(0)).SubItems(4).Text = Me.txtCantidad.Text
                Me.pnlCantidad.Visible = False
                Me.ListView1.FocusedItem.BackColor = Color.Wheat
                InitCantidadSeleccionada()
            End If
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub

    Private Sub txtCantidad_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCantidad.LostFocus
        Me.pnlCantidad.Visible = False
    End Sub

    Private Sub mitCambiarCantidad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mitCambiarCantidad.Click
        Try
            Try
                CambiarCantidad()
            Catch ex As Exception
                Debug.WriteLine(ex.Message)
            End Try
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' e.CurrentValue is the state before the change, so an item that was unchecked is being
    ''' checked and its quantity is added, e.g. a total of 3 plus a quantity of 5 gives 8. A
    ''' non-numeric quantity throws after the colour has changed, so the colour changes but the
    ''' total stays the same.
    ''' </summary>
    Private Sub ListView1_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles ListView1.ItemCheck
        Try
            If e.CurrentValue = CheckState.Unchecked Then
                Me.ListView1.Items(e.Index).BackColor = Color.Wheat
                numCantidadSeleccionada = numCantidadSeleccionada + CType(Me.ListView1.Items(e.Index).SubItems(4).Text.Trim, Integer)
            Else
                Me.ListView1.Items(e.Index).BackColor = Color.White
                numCantidadSeleccionada = numCantidadSeleccionada - CType(Me.ListView1.Items(e.Index).SubItems(4).Text.Trim, Integer)
            End If
            InitLabelCantidad()
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the total from scratch; RefreshLpnItemList and the quantity editor call it so that
    ''' the total matches the current ListView.
    ''' </summary>
    Private Sub InitCantidadSeleccionada()
        Try
            numCantidadSeleccionada = 0
            For l As Integer = 0 To Me.ListView1.Items.Count - 1
                If Me.ListView1.Items(l).Checked Then
                    numCantidadSeleccionada = numCantidadSeleccionada + CType(Me.ListView1.Items(l).SubItems(4).Text.Trim, Integer)
                End If
            Next
            InitLabelCantidad()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub InitLabelCantidad()
        Try
            ' Shows "selected / available", e.g. "8 / 10" when the original row has 10 units.
            Me.lblCantidad.Text = CStr(numCantidadSeleccionada) & " / " & _RowLpn("Unidades")
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#End Region

End Class
