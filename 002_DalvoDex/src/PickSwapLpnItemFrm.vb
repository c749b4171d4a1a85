' Lets the user pick replacement LPN items for one picking task line and send that swap to the
' service. Initialize stores the task, the picking line and the LPN code, then starts
' RefreshLpnItemList. That call runs a BackgroundWorker whose DoWork fills the shared result array
' from the service. RunWorkerCompleted turns the array into rows of the dsConsulta.materiales
' table and into ListView1 items. The user checks items and edits the quantity in sub-item 4, and
' a running total is kept. mitAceptar then sends the checked items to pickSwapLpnItems and closes
' the form with OK.
Imports System.ComponentModel

Public Class PickSwapLpnItemFrm
    Inherits System.Windows.Forms.Form
    Private DalvodexAMService As BrireRa.DalvodexAMService
    'numero de filas iniciales
    Private CountPanel As Integer = 0
    'numero de filas totales
    Private EstimateRowCount As Long
    'tarea seleccionada
    Private Task As DalvoDex.BrireRa.VmtTasksVo1SDO
    'Inicio de las filas
    Private Const FetchStart = 0
    'numero de datos por cada conteo
    Private Const FetchSize = 5
    'Iniciar la obtención de datos
    Private CurrentIndex As Integer
    ''' <summary>
    ''' Paging values passed to the service query; Initialize sets Skip to 1, so each load asks for
    ''' one page of up to Take (20) records.
    ''' </summary>
    Private Skip As Integer
    Private Take As Integer = 20
    Private CodeLpn As String
    Private numColumna As Integer = 0
    Private strNombreColumna As String = ""
    ''' <summary>
    ''' Pixels allowed per character when sizing grid columns; RunWorkerCompleted sets it to 10
    ''' before each width calculation.
    ''' </summary>
    Private numUnidadBase As Integer = 7
    Private PickingLine As DalvoDex.BrireRa.VobPickingTasklinesVo2SDO = Nothing
    ''' <summary>
    ''' Running total of the quantities in the checked ListView1 items, shown against the picking
    ''' line quantity by InitLabelCantidad.
    ''' </summary>
    Private numCantidadSeleccionada As Integer = 0
    Dim mBW As System.ComponentModel.BackgroundWorker
    Dim Lpn As BrireRa.VinLpnsVo6SDO
    Dim LpnItems As BrireRa.VinLpnItemsVo4SDO()
    'Number of records in collection
    Dim LpnItemsCount As Long
    Dim SkuValue As String
    ''' <summary>
    ''' "Y" or "N", copied from chkAplicarReglas before each query and passed to the service.
    ''' </summary>
    Dim strBusinessRules As String = "N"
    Dim strCriteria As String = String.Empty

    ''' <summary>
    ''' Raw service response, written by mBW_DoWork on the worker thread and read by
    ''' mBW_RunWorkerCompleted; element 0 is the row count, element 1 the pipe-separated header, the
    ''' rest pipe-separated rows.
    ''' </summary>
    Dim result As String() = Nothing

#Region "Constructor"
    ''' <summary>
    ''' Controls must exist before SetResources and ClearForm touch them. The worker must be created
    ''' before any Initialize call, because RefreshLpnItemList starts it.
    ''' </summary>
    Public Sub New()

        ' Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        SetResources()
        LblCriteria.Font = New Font("Tahoma", 8, FontStyle.Bold)


        'Inicializar el formulario
        ClearForm()

        InitBW()
    End Sub

    ''' <summary>
    ''' Binds the grid's binding source to the dataset that RunWorkerCompleted fills.
    ''' </summary>
    Private Sub PickSwapLpnItemFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            bsLpnItems.DataSource = dsConsulta

        Catch ex As Exception
            System.Diagnostics.Debug.WriteLine(ex.Message)
        End Try
    End Sub

    Private Sub SetResources()
        Text = My.Resources.MobileLang.AppName
        LblTitle.Text = My.Resources.MobileLang.OutboundOrderFrmTitleLbl
        LblCriteria.Text = "Buscar"


    End Sub

    ''' <summary>
    ''' Entry point that callers use after construction. It stores the context used by later service
    ''' calls, shows the line's SKU, description and quantity, and then loads the first page of
    ''' candidate items. ClearForm runs before the labels are filled, because it blanks lblSku.
    ''' </summary>
    Public Sub Initialize(ByVal Task As BrireRa.VmtTasksVo1SDO, ByVal PickingLine As BrireRa.VobPickingTasklinesVo2SDO, ByVal CodeLpn As String)
        Me.PickingLine = PickingLine
        Me.CodeLpn = CodeLpn
        Me.Task = Task
        LblCurrentUser.Text = _Definitions.ctx.TscUser.UsrName

        Me.Task = Task

        LblTitle.Text = My.Resources.MobileLang.OutboundOrderModifyItemFrmTitle
        ClearForm()
        SetGrid()

        lblSku.Text = PickingLine.MaiSku
        lblDescripcion.Text = PickingLine.MaiDescription
        lblCantidad.Text = CStr(CType(PickingLine.TplQty, Decimal))
        Skip = 1
        RefreshLpnItemList()
    End Sub

    Private Sub ClearForm()
        txtCriteria.Text = ""
        lblSku.Text = ""
        CountPanel = 0

        txtCriteria.Focus()
    End Sub

    Private Sub ClearPanel()
        SkuValue = ""
        txtCriteria.Text = ""
        lblSku.Text = ""
    End Sub
#End Region

    Private Sub MIBackForm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MIBackForm.Click
        BackForm_Action(False)
    End Sub

    ''' <summary>
    ''' Closes the form and reports OK only after a successful swap, Cancel otherwise, so a caller
    ''' can tell whether the picking line changed.
    ''' </summary>
    Private Sub BackForm_Action(ByVal Save As Boolean)
        If Save Then
            DialogResult = Windows.Forms.DialogResult.OK
        Else
            DialogResult = Windows.Forms.DialogResult.Cancel
        End If

        Me.Close()
    End Sub

    ''' <summary>
    ''' Reloads the form from the stored task, line and LPN, which drops every check and quantity
    ''' edit.
    ''' </summary>
    Private Sub BtnCancel_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Initialize(Task, PickingLine, CodeLpn)
    End Sub

    ''' <summary>
    ''' Builds "LpnItemId,Unidades" pairs from every row of the dataset, joined with ";", and sends
    ''' them with the task's order id to createOuboundOrderLine2. After the confirmation message it
    ''' reloads the form. The cursor is reset in the Catch, so a failed call does not leave the wait
    ''' cursor on.
    ''' </summary>
    Private Sub BtnSaveChanges_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim result As Integer = MessageBox.Show(My.Resources.MobileLang.OutboundOrderLpnFrmConfirm, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)

            If result = Windows.Forms.DialogResult.Yes Then
                Windows.Forms.Cursor.Current = Cursors.WaitCursor
                Dim ListItem As String = String.Empty
                Dim Count As Integer = dsConsulta.materiales.Count - 1
                For i As Integer = 0 To Count
                    ListItem = ListItem + CType(dsConsulta.materiales(i).Item("LpnItemId"), String).Trim + "," + CType(dsConsulta.materiales(i).Item("Unidades"), String)
                    If i <> Count Then
                        ListItem = ListItem + ";"
                    End If
                Next

                DalvodexAMService.createOuboundOrderLine2(CType(Task.TskOrderId, Long), ListItem, _Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, _Definitions.ctx.TscUser.UsrName)

                MessageBox.Show(My.Resources.MobileLang.OutboundOrderLpnEndAlert, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
                Windows.Forms.Cursor.Current = Cursors.Default
                Initialize(Task, PickingLine, CodeLpn)
            End If

        Catch ex As Exception
            Windows.Forms.Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

#Region "BW"
    ''' <summary>
    ''' Completion runs on the UI thread, so only mBW_RunWorkerCompleted touches controls. DoWork
    ''' only calls the service.
    ''' </summary>
    Private Sub InitBW()
        mBW = New BackgroundWorker()
        AddHandler mBW.RunWorkerCompleted, AddressOf mBW_RunWorkerCompleted
        AddHandler mBW.DoWork, AddressOf mBW_DoWork
        mBW.WorkerReportsProgress = True
        mBW.WorkerSupportsCancellation = True

    End Sub

    ''' <summary>
    ''' Takes the search text, then clears the box, and sets the rules flag from the checkbox. It
    ''' empties the grid, so the selected total falls to 0, and then starts the query.
    ''' RunWorkerAsync raises InvalidOperationException if a previous load is still running.
    ''' </summary>
    Private Sub RefreshLpnItemList()

        Windows.Forms.Cursor.Current = Cursors.WaitCursor

        If DalvodexAMService Is Nothing Then
            DalvodexAMService = New BrireRa.DalvodexAMService
        End If

        strCriteria = String.Empty
        If Not String.IsNullOrEmpty(txtCriteria.Text) Then
            strCriteria = txtCriteria.Text
        End If
        txtCriteria.Text = ""

        strBusinessRules = "N"
        If chkAplicarReglas.Checked = True Then
            strBusinessRules = "Y"
        End If

        SetGrid()
        InitCantidadSeleccionada()
        mBW.RunWorkerAsync(CurrentIndex)
    End Sub

    ''' <summary>
    ''' Queries candidate material for the picking line's SKU, ordered by "1 DESC". An exception
    ''' thrown here reaches RunWorkerCompleted as e.Error instead of being lost on the worker
    ''' thread.
    ''' </summary>
    Private Sub mBW_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        Try
            Dim lpnCode As String
            Dim i As Integer
            lpnCode = Me.CodeLpn
            i = CurrentIndex

            result = Nothing
            result = DalvodexAMService.findTinMaterialByCriteriaVO2(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, PickingLine.MaiSku, strCriteria, strBusinessRules, "1 DESC", Skip, Take)

        Catch ex As Exception
            Throw ex
        Finally
            Windows.Forms.Cursor.Current = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Empties both the data table and the list view, but keeps the data table's columns, so later
    ''' loads reuse them.
    ''' </summary>
    Private Sub SetGrid()
        dsConsulta.materiales.Rows.Clear()
        ListView1.Items.Clear()

    End Sub

    ''' <summary>
    ''' Parses the result array and rebuilds ListView1. The header row adds any column the table
    ''' lacks. Each later row is written into the table by position, so its fields must follow the
    ''' table's column order and must not outnumber its columns. The grid is rebuilt only when the
    ''' row count in element 0 is above zero; otherwise a "no information" message is shown.
    ''' </summary>
    Private Sub mBW_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
        Dim num As Integer
        Dim ojbetoDataRowMateriales As ConsultaDataSet.materialesRow = Nothing
        Dim delimitador = "|"
        Dim numColumna As Integer = 0

        Try
            If Not e.Error Is Nothing Then
                Throw e.Error
            End If
            If Not result Is Nothing Then


                If result.Length > 0 Then
                    SetGrid()
                End If
                For contColumnas As Integer = FetchStart To result.Length - 1
                    Select Case contColumnas
                        Case 0

                            EstimateRowCount = Int32.Parse(result(contColumnas))
                        Case 1

                            ' Header names are normalized before use as column names, e.g. "Lpn
                            ' Code/Lote-Id" becomes "LpnCode_Lote_Id"; the same rule is applied
                            ' again when the list view columns are built.
                            For Each columna As String In result(contColumnas).Split(CChar(delimitador))
                                'Se quitan los espacios en blanco y se cambian "/" y "-" por "_" para crear la columna
                                strNombreColumna = columna.Replace(" ", "").Replace("/", "_").Replace("-", "_")

                                If Not dsConsulta.materiales.Columns.Contains(strNombreColumna) Then
                                    dsConsulta.materiales.Columns.Add(strNombreColumna, Type.GetType("System.String"))
                                End If
                            Next

                        Case Else

                            ' Fields are assigned by index, so field 0 goes to table column 0,
                            ' field 1 to column 1, and so on.
                            num = 0
                            ojbetoDataRowMateriales = dsConsulta.materiales.NewmaterialesRow

                            For Each registro As String In result(contColumnas).Split(CChar(delimitador))

                                ojbetoDataRowMateriales(num) = registro
                                num = num + 1
                            Next

                            dsConsulta.materiales.AddmaterialesRow(ojbetoDataRowMateriales)

                    End Select

                Next
            End If

            ' The first list view column, "X", holds each item's empty main text, so the data
            ' values start at sub-item 1.
            If EstimateRowCount > 0 Then
                Dim largo As Integer = 0
                ListView1.Columns.Clear()
                ListView1.Items.Clear()
                'Agregar columna para colocar un numero consecutivo en la grilla de debajo del nombre que se asignó en la pimera consulta
                ListView1.Columns.Add("X", 20, HorizontalAlignment.Center)

                Dim i = 0
                Dim column As String

                If Not result Is Nothing Then

                    For m As Integer = 0 To (result(1).Split(CChar(delimitador)).Length - 1)

                        column = result(1).Split(CChar(delimitador))(m).ToString()
                        strNombreColumna = column.Replace(" ", "").Replace("/", "_").Replace("-", "_")

                        If column <> "No." Then
                            'Se evalua el tamaño de cada campo "column" que se va a agregar a la grilla, lo que permitirá generar
                            'el ancho resultante con su respectivo cálculo
                            numUnidadBase = 10

                            ' Width is 10 pixels per character, taken from the header or from the
                            ' column's max value, whichever is longer. Max is computed on text, so
                            ' it is the greatest string in sort order, not the longest one ("9"
                            ' beats "10"). Example: header "Qty" (3) with max "12345" (5) gives 5
                            ' × 10 = 50.
                            If CType((dsConsulta.materiales.Compute("max(" & strNombreColumna & ")", "")).ToString().Length.ToString(), Integer) < CType(strNombreColumna.Length.ToString(), Integer) Then
                                num = column.Length
                                largo = CType(num.ToString(), Integer) * CType(numUnidadBase, Integer)
                            Else
                                num = (dsConsulta.materiales.Compute("max(" & strNombreColumna & ")", "")).ToString().Length
                                largo = CType(num.ToString(), Integer) * CType(numUnidadBase, Integer)
                            End If
                        Else
                            ' The "No." column gets a fixed width of 34.
                            largo = 34
                        End If

                        'Fin
                        dsConsulta.materiales.Columns(m).MaxLength = largo

                        ' LpnItemId gets no visible column; its value goes into each item's Tag
                        ' instead.
                        If column <> "LpnItemId" Then
                            ListView1.Columns.Add(dsConsulta.materiales.Columns(m).ColumnName, largo, HorizontalAlignment.Left)
                        End If

                    Next

                    Dim ItemLista As New ListViewItem

                    Dim strLpnItemId As String = String.Empty
                    For row = 0 To dsConsulta.materiales.Rows.Count() - 1

                        strLpnItemId = String.Empty

                        ItemLista = New ListViewItem

                        ' Subtracts the value in position 4 from position 3 and zeroes position 4,
                        ' e.g. 10 and 4 become 6 and 0, so the editable quantity starts at zero.
                        dsConsulta.materiales.Rows(row)(3) -= dsConsulta.materiales.Rows(row)(4)
                        dsConsulta.materiales.Rows(row)(4) = 0

                        For col = 0 To dsConsulta.materiales.Columns.Count() - 1
                            If dsConsulta.materiales.Columns(col).ColumnName.Trim() = "LpnItemId" Then
                                strLpnItemId = (dsConsulta.materiales.Rows(row)(col)).ToString()
                            Else
                                ItemLista.SubItems.Add((dsConsulta.materiales.Rows(row)(col)).ToString())
                            End If
                        Next
                        ' The LPN item already assigned to the picking line is left out, so it
                        ' cannot be chosen as its own replacement.
                        If Not PickingLine.TplLpnitemId.Value.ToString() = strLpnItemId Then
                            ListView1.Items.Add(ItemLista).Tag = strLpnItemId
                        End If

                    Next

                End If
            Else
                MessageBox.Show("No se encontro información para el item seleccionado")
            End If

        Catch ex As Exception
            Windows.Forms.Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Enter runs the search with the typed text. RefreshLpnItemList clears the box afterwards.
    ''' </summary>
    Private Sub TxtLpn_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCriteria.KeyUp
        Try
            If e.KeyCode = Keys.Enter Then
                Dim strLpnId As String = txtCriteria.Text

                SetGrid()
                RefreshLpnItemList()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing while Lpn is Nothing; otherwise it clears the SKU filter and reloads.
    ''' </summary>
    Private Sub BtnRefreshLpn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Lpn Is Nothing Then
            Exit Sub
        End If
        SkuValue = ""
        RefreshLpnItemList()
    End Sub

    ''' <summary>
    ''' Counts checked items; mitAceptar uses this count to know when to stop adding ";" separators.
    ''' </summary>
    Private Function ItemsSeleccionados() As Integer

        Try
            Dim CantidadSeleccionados As Integer = 0

            For contador As Integer = 0 To ListView1.Items.Count - 1
                If ListView1.Items(contador).Checked Then

                    CantidadSeleccionados += 1

                End If
            Next

            Return CantidadSeleccionados
        Catch ex As Exception
            Throw ex
        End Try


    End Function

    ''' <summary>
    ''' Needs at least one checked item. It sends "Tag,quantity" pairs for the checked items, joined
    ''' with ";". For example, checked items 101 with quantity 3 and 205 with quantity 2 give
    ''' "101,3;205,2". On success the form closes with OK; on a service error the message is shown
    ''' and the form stays open.
    ''' </summary>
    Private Sub mitAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mitAceptar.Click
        Try


            Dim CantidadSeleccionados As Integer = ItemsSeleccionados()

            If CantidadSeleccionados > 0 Then
                If MessageBox.Show("Esta seguro que desea cambiar el material", My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    Dim Count As Integer = ListView1.Items.Count - 1
                    Dim ListItem As String = String.Empty
                    Dim contador As Integer = 0

                    For i As Integer = 0 To Count

                        If ListView1.Items(i).Checked Then
                            ListItem = ListItem & CType(ListView1.Items(i).Tag, String).Trim() & "," & ListView1.Items(i).SubItems(4).Text().Trim()
                            contador += 1
                            If CantidadSeleccionados <> contador Then
                                ListItem = ListItem + ";"
                            End If
                        End If

                    Next

                    DalvodexAMService.pickSwapLpnItems(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, PickingLine.TplId, ListItem, _Definitions.ctx.TscUser.UsrName)
                    BackForm_Action(True)
                End If
            Else
                MessageBox.Show("Es necesario seleccionar un material", My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Changing the rules flag runs the query again straight away; errors, such as a load already
    ''' running, are only logged.
    ''' </summary>
    Private Sub chkAplicarReglas_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAplicarReglas.CheckStateChanged
        Try
            RefreshLpnItemList()
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub


    Private Sub ListView1_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.ItemActivate
        Try
            CambiarCantidad()
        Catch ex As Exception
            Debug.WriteLine(ex.Message)

        End Try
    End Sub


    ''' <summary>
    ''' Shows the quantity panel with sub-item 4 of the first selected item, selected for
    ''' overtyping. With no selection, SelectedIndices(0) throws, and the callers only log the
    ''' error.
    ''' </summary>
    Private Sub CambiarCantidad()
        Try
            Me.pnlCantidad.Visible = False

            Dim Cantidad As String

            Cantidad = ListView1.Items(ListView1.SelectedIndices(0)).SubItems(4).Text()
            txtCantidad.Visible = True
            pnlCantidad.Visible = True
            txtCantidad.Text = Cantidad
            txtCantidad.SelectAll()
            txtCantidad.Focus()
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Enter writes the typed text back into sub-item 4 and recalculates the total from all checked
    ''' items. The text is not validated, so non-numeric input makes the conversion throw, and that
    ''' error is only logged.
    ''' </summary>
    Private Sub txtCantidad_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCantidad.KeyUp
        Try
            If e.KeyCode = Keys.Enter Then
                ListView1.Items(ListView1.SelectedIndices(0)).SubItems(4).Text = txtCantidad.Text()
                Me.pnlCantidad.Visible = False
                ListView1.FocusedItem.BackColor = Color.Wheat
                InitCantidadSeleccionada()
            End If
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Leaving the box hides the panel without saving the text; only Enter stores it.
    ''' </summary>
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
    ''' ItemCheck fires before the state changes, so CurrentValue Unchecked means the item is being
    ''' checked. Its quantity is then added and the row turned Wheat; unchecking subtracts it again.
    ''' </summary>
    Private Sub ListView1_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles ListView1.ItemCheck
        Try
            If e.CurrentValue = CheckState.Unchecked Then

                ListView1.Items(e.Index).BackColor = Color.Wheat
                numCantidadSeleccionada += CType(ListView1.Items(e.Index).SubItems(4).Text().Trim(), Int32)

            Else
                ListView1.Items(e.Index).BackColor = Color.White
                numCantidadSeleccionada -= CType(ListView1.Items(e.Index).SubItems(4).Text().Trim(), Int32)

            End If
            InitLabelCantidad()

        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes the total from scratch instead of adjusting it. This keeps the total correct
    ''' after an item's quantity is edited while it is checked.
    ''' </summary>
    Private Sub InitCantidadSeleccionada()
        Try

            numCantidadSeleccionada = 0
            For contador As Integer = 0 To ListView1.Items.Count - 1
                If ListView1.Items(contador).Checked Then

                    numCantidadSeleccionada += CType(ListView1.Items(contador).SubItems(4).Text().Trim(), Int32)

                End If
            Next

            InitLabelCantidad()

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Shows the selected total against the line quantity, e.g. "5 / 8".
    ''' </summary>
    Private Sub InitLabelCantidad()
        Try
            lblCantidad.Text = numCantidadSeleccionada & " / " & PickingLine.TplQty

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
End Class
