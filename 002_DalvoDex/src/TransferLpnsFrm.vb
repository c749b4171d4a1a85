' Lets the user move the materials checked in a parent list onto a destination LPN. Initialize
' copies the checked ListView rows into dsConsulta.materiales, and the Load handler binds that
' table to a read-only grid through bsResultado. A text box laid over the "Cantidad" cell is the
' only way to change a value in the grid. Typing a destination LPN code and pressing Enter starts
' a BackgroundWorker that fetches the LPN into the shared LpnDst field, and its completion handler
' shows the LPN's location, status and interface state. Accept sends each row to the transfer
' service for LpnDst and closes the form with OK; the back menu item closes it with Cancel.
Imports System.ComponentModel
Imports Microsoft.WindowsCE.Forms
Imports DalvoDex.BrireRa

Public Class TransferLpnsFrm

#Region "Code Region Variables"

    Private Task As BrireRa.VmtTasksVo1SDO
    Private _Location As BrireRa.VlyLocationsVo1SDO
    Private InventoryTaskLineId As Int64
    Private EstimateRowCount As Int64
    Private strNombreColumna As String = ""
    Private numUnidadBase As Int32 = 7
    Private numCantidadSeleccionada As Int32 = 0
    Private LocationId As Int64 = 0
    Private dtData As New DataTable

    Private strFilterValue As String = String.Empty
    Dim MaiPackaging As Decimal = 0
    Dim UomHandlingId As String = String.Empty
    Dim UomHandlingDescription As String = String.Empty
    Dim UomInboundId As String = String.Empty
    Dim UomInboundDescription As String = String.Empty
    Dim UomInboundEachValue As Decimal = 0
    Dim UomPackingId As String = String.Empty
    Dim UomPackingDescription As String = String.Empty
    Dim UomPackingEachValue As Decimal = 0
    ''' <summary>
    ''' The parent's ListView, kept from Initialize; rows are read from it only while Initialize
    ''' copies the checked items.
    ''' </summary>
    Dim _lvMateriales As ListView = Nothing

#Region "Transfer Lpns New"

    Private strLoactionType As String = String.Empty
    Private lnLocationId As Long = 0
    Private _strLpnItemId As Int64 = 0
    ''' <summary>
    ''' The form that opened this one; BackForm_Action shows it again and, on request, casts it to
    ''' ConsultaMaterialFrm_Mod.
    ''' </summary>
    Private _FrmPadre As Form = Nothing
    ''' <summary>
    ''' Selects which panel ClearPanel resets; only DST has any effect there.
    ''' </summary>
    Public Enum TypeSection
        SRC
        DST
    End Enum
#End Region

#End Region

#Region "Code Region Constructors"

    ''' <summary>
    ''' InitBWDst must run here, because RefreshLpnItemListDst calls mBWDst.RunWorkerAsync and would
    ''' fail on a worker that was never created.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add additional initialization after the InitializeComponent() call below
        SetResources()
        'Iniciamos la rutina para los LPN Destino
        InitBWDst()

    End Sub

    ''' <summary>
    ''' Left empty, so the form's background is not erased before its controls paint over it.
    ''' </summary>
    Protected Overrides Sub OnPaintBackground(ByVal e As System.Windows.Forms.PaintEventArgs)
    End Sub

#End Region

#Region "Code Region Methods"

    ''' <summary>
    ''' Llena los datos de los itemas de la pantalla con los valores definidos en el archivo de multiidioma
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetResources()
        Me.Text = My.Resources.MobileLang.AppName
        LblTitle.Text = My.Resources.MobileLang.InventoryFrmTitleLbl
    End Sub

    ''' <summary>
    ''' Carga los materiales seleccionados en el formulario
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Initialize(ByRef FrmPadre As Form, ByVal strLpnItemId As Int64, ByVal lvMateriales As ListView, ByVal Initialize As Boolean)
        ' Expects the ListView's first two columns to be skipped and every later column to become
        ' a string column of the grid. Any exception is rethrown to the caller, and the cursor is
        ' reset either way.
        Try
            _FrmPadre = FrmPadre
            _strLpnItemId = strLpnItemId
            LblCurrentUser.Text = _Definitions.ctx.TscUser.UsrName
            _lvMateriales = lvMateriales
            ' Counts all items, checked or not, so the grid is set up whenever the list has any
            ' rows at all.
            EstimateRowCount = _lvMateriales.Items.Count
            Task = Task
            LblTitle.Text = My.Resources.MobileLang.ConsultaMaterialFrmTitleLbl

            'Cleaning  fields on Form
            ClearForm()
            If Initialize Then
            End If

            If EstimateRowCount > 0 Then
                Dim TableStyle As New DataGridTableStyle()
                TableStyle.MappingName = "materiales"
                Dim index As Integer = 0, i, j As Integer 'Se ocupa para indicar la posicion de la columna
                ' Columns and their styles are built only the first time, while the table has
                ' neither columns nor rows. On later calls TableStyle stays empty, so the grid
                ' keeps the styles built on that first call.
                If dsConsulta.materiales.Columns.Count = 0 Then
                    index = 0
                    If dsConsulta.materiales.Rows.Count = 0 Then
                        'Llena la tabla con las columnas iguales a las traidas por el webservice, tomando en cuenta que son string
                        For i = 2 To _lvMateriales.Columns.Count - 1
                            ' Table columns follow ListView columns 2 onward in order. For a list
                            ' with 7 columns, the table gets 5 columns numbered 0 to 4, and column
                            ' 4 maps ListView column 6.
                            dsConsulta.materiales.Columns.Add(_lvMateriales.Columns(i).Text, GetType(System.String))
                            Dim strEncabezado As String = _lvMateriales.Columns(i).Text
                            'Se agrega automaticamente una columna al datagrid por cada columna en la tabla
                            Dim columnStyle As New DataGridTextBoxColumn()
                            ' Header "Lpn Qty/Box-1" becomes "LpnQty_Box_1", used both as the
                            ' visible header and as the mapping name.
                            ' dtgResultado_CurrentCellChanged compares this header against
                            ' "Cantidad".
                            strNombreColumna = strEncabezado.Replace(" ", "").Replace("/", "_").Replace("-", "_")
                            columnStyle.HeaderText = strNombreColumna
                            columnStyle.MappingName = strNombreColumna
                            ' The LPI_ID column is kept in the table but drawn with zero width, so
                            ' it stays out of sight while Accept still reads it.
                            If strEncabezado = "LPI_ID" Then
                                columnStyle.Width = 0
                            Else
                                columnStyle.Width = 80
                            End If
                            TableStyle.GridColumnStyles.Add(columnStyle)
                            index += 1
                        Next
                    End If
                End If
                ' Replaces the grid's styles only when new ones were built, so a repeat call does
                ' not leave the grid with an empty style.
                If TableStyle.GridColumnStyles.Count > 0 Then
                    dtgResultado.TableStyles.Clear()
                    dtgResultado.TableStyles.Add(TableStyle)
                End If
                'LLenando la tabla con los valores seleccionados del ListView
                dtgResultado.DataSource = Nothing
                ' Rows from an earlier call are dropped, so the table holds exactly the items
                ' checked now.
                dsConsulta.materiales.Rows.Clear()
                Dim row As DataRow = Nothing
                Dim b As Integer = 0
                For i = 0 To _lvMateriales.Items.Count - 1
                    If _lvMateriales.Items(i).Checked Then
                        row = dsConsulta.materiales.NewRow
                        b = 0
                        ' Fills the row by position b, which matches the order in which columns
                        ' were added from ListView column 2 onward.
                        For j = 2 To _lvMateriales.Columns.Count - 1
                            row.Item(b) = _lvMateriales.Items(i).SubItems(j).Text
                            b += 1
                        Next
                        dsConsulta.materiales.Rows.Add(row)
                    End If
                Next
                ' Bound again, as in Load, the grid rebuilds its lines and stands on the first one.
                dtgResultado.DataSource = bsResultado
            End If
        Catch ex As Exception
            Throw ex
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub ClearForm()
        txtCantidad.Visible = False
    End Sub

    ''' <summary>
    ''' Shows the parent while disabled and then re-enables it. With Initialize set, it reruns the
    ''' parent's Search, which throws InvalidCastException if the parent is not a
    ''' ConsultaMaterialFrm_Mod.
    ''' </summary>
    Private Sub BackForm_Action(ByVal Initialize As Boolean)
        _FrmPadre.Enabled = False
        _FrmPadre.Show()
        _FrmPadre.Enabled = True
        If Initialize Then
            DirectCast(_FrmPadre, ConsultaMaterialFrm_Mod).Search()
        End If
        _FrmPadre.BringToFront()
    End Sub

#End Region

#Region "Event region Control Form"

    Private Sub txtQty_txtAltQty___KeyUp(ByVal sender As System.Object, _
                         ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub

    ''' <summary>
    ''' Returns to the parent form without asking it to search again; errors are shown in a message
    ''' box.
    ''' </summary>
    Private Sub MitAtras_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            BackForm_Action(False)
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub LoadViewForm()
        Try

        Catch ex As Exception
            Throw ex
        Finally

        End Try
    End Sub

    Private Sub LoadViewForm(ByVal index As Int32)
        Try

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub txtCantidadFrm_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub

    ''' <summary>
    ''' Event click menu option to Save information
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MitAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MitAceptar.Click
        ' boolSave is true only while this handler runs; the Finally block resets it even when the
        ' transfer throws.
        Try
            'Variable used to check when happen event Save
            boolSave = True
            Dim strQuery As String = String.Empty
            Dim ActualQuantity As Decimal = 0.0
            Dim QuantitySelected As Decimal = 0.0
            Dim FinalQuantity As Decimal = 0.0
            'Comprobemos primero si hay un LPN Destino
            If LpnDst IsNot Nothing Then
                Dim MsgConfirmRc_Normal As String = My.Resources.MobileLang.TinInventoryTaskRcConfirm
                ' Nothing is sent unless the user answers Yes; answering No leaves the form open
                ' with its rows unchanged.
                If MessageBox.Show("Esta seguro que desea trasladas los registros seleccionados", My.Resources.MobileLang.AppMsgBoxConfirmTitle, _
                                       MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                    Dim strMateriales As String = String.Empty

                    ' Builds "id;qty" pairs joined by commas, without a trailing comma. Rows
                    ' ("15", 3,5) and ("22", 10) give "15;3.5,22;10". Commas in the quantity
                    ' become dots so they cannot be confused with the pair separator.
                    For i = 0 To dsConsulta.materiales.Rows.Count - 1

                        ' Item 0 is the first copied ListView column and item 4 the fifth. CDec
                        ' fails on a non-numeric quantity, and the catch below shows that error
                        ' before anything is sent.
                        strMateriales &= dsConsulta.materiales.Rows(i).Item(0) & ";" & CDec(dsConsulta.materiales.Rows(i).Item(4)).ToString.Replace(",", ".")
                        If Not i = dsConsulta.materiales.Rows.Count - 1 Then
                            strMateriales += ","
                        End If
                    Next

                    ' Uses the LpnDst fetched by the background lookup. If the service throws,
                    ' DialogResult is never set and the form stays open with the error shown.
                    _Definitions.ServiceMobile.TransferLnps(_Definitions.ctx.TmtOwner.OwnId, _
                                                            _Definitions.ctx.TmtDepot.DptId, LpnDst.LpnId, _
                                                            strMateriales, _Definitions.ctx.TscUser.UsrName)
                    Cursor.Current = Cursors.WaitCursor
                    ' Setting DialogResult closes the form when it was opened as a dialog and
                    ' hands OK back to its caller.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Application.DoEvents()
                End If
            Else
                MessageBox.Show("Es necesario ingresar un LPN Destino", My.Resources.MobileLang.AppMsgBoxErrorTitle, _
                               MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, _
                                          MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            boolSave = False
            Cursor.Current = Cursors.Default

        End Try
    End Sub

#Region "Transfer Lpn New"

    ''' <summary>
    ''' With equal handling and inbound units, the text is the plain quantity and the handling unit.
    ''' Otherwise it splits the quantity into whole packages and leftover pieces. For 27 with 12 per
    ''' package, the text is "2 &lt;packing&gt;" followed by "3 &lt;handling&gt;" on its own line.
    ''' </summary>
    Private Function GetFormatQty(ByVal Cantidad As Decimal) As Object

        Dim Cajas As Decimal = 0.0
        Dim Piezas As Decimal = 0.0
        Dim strQuantity As String = String.Empty

        If UomHandlingId = UomInboundId Then
            strQuantity = CStr(Cantidad) & " " & UomHandlingDescription
        Else
            ' UomInboundEachValue must not be zero here, since Decimal division by zero throws.
            Cajas = Math.Floor(Cantidad / UomInboundEachValue)
            Piezas = Cantidad Mod UomInboundEachValue
            strQuantity = vbLf & CStr(Cajas) & " " & UomPackingDescription.Trim
            If Piezas > 0 Then
                strQuantity &= vbLf & CStr(Piezas) & " " & UomHandlingDescription
            End If
        End If

        Return strQuantity


    End Function

#End Region

    ''' <summary>
    ''' Busca la ubicación en base a los parámetros seleccionados
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnBuscarUbicacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Closes the form with Cancel when it was opened as a dialog, leaving the caller to decide
    ''' what follows.
    ''' </summary>
    Private Sub MIBackForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MIBackForm.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

#End Region

#Region "New RelocateLpns Implementation"

#Region "Destination Section"

    Private Sub TxtLpnDst_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtLpnDst.KeyUp
        Try
            ' Key code 13 is Enter; a blank box starts no lookup.
            If e.KeyCode = 13 Then
                If TxtLpnDst.Text.Trim <> "" Then
                    Dim FindText As String = TxtLpnDst.Text
                    ' The code is read before ClearPanel empties the box. Clearing first hides the
                    ' interface button and labels until the new lookup fills them.
                    ClearPanel(TypeSection.DST)
                    RefreshLpnItemListDst(0, FindText)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Any section other than DST leaves every control as it was.
    ''' </summary>
    Private Sub ClearPanel(ByVal Section As String)
        Select Case Section
            Case TypeSection.DST
                TxtLpnDst.Text = ""
                LblLpnLocationDst.Text = ""
                LblLpnStatusDst.Text = ""
                BtnInterfaceDst.Visible = False
            Case Else
        End Select
    End Sub

    Private Sub BtnInterfaceDst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnInterfaceDst.Click
        Try
            ' LpnDst is Nothing while a lookup is running or after a code was not found, so the
            ' button does nothing then.
            If LpnDst Is Nothing Then Exit Sub
            ' Only an LPN whose interface is "CI" may be opened. The service call is followed by a
            ' new lookup so the button and labels show the changed state.
            If LpnDst.LpnInterface = "CI" Then
                'Agregando alerta de Open Interface
                If MessageBox.Show(My.Resources.MobileLang.LpnOIAlert, My.Resources.MobileLang.AppMsgBoxConfirmTitle, _
                             MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    Cursor.Current = Cursors.WaitCursor
                    _Definitions.ServiceMobile.LpnOpenInterface(LpnDst.LpnId, _Definitions.ctx.TscUser.UsrName)
                    'Refrescamos el status del LPN Destination
                    RefreshLpnItemListDst(0, LpnDst.LpnCode)
                    'Agregando alerta de Close Interface
                    MessageBox.Show(My.Resources.MobileLang.LpnDoItOIAlert, My.Resources.MobileLang.AppMsgBoxConfirmTitle, _
                             MessageBoxButtons.OK, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                End If
            Else
                ' Only informs the user; nothing else happens for an LPN that is not "CI".
                MessageBox.Show(My.Resources.MobileLang.LpnOINotValidAlert, My.Resources.MobileLang.AppMsgBoxConfirmTitle, _
                                                     MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            End If

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, _
                               MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' The worker that fetches the destination LPN off the UI thread; it is created once in the
    ''' constructor.
    ''' </summary>
    Dim mBWDst As BackgroundWorker
    Dim CurrentIndexDst As Int32
    Dim CodeLpnDst As String
    Private LocationEmty As String = String.Empty
    Private boolLoading As Boolean = True
    Private _aValue As String()
    Private boolSave As Boolean = False
    ''' <summary>
    ''' Written by mBW_DoWork on the worker thread and read on the UI thread by the completion
    ''' handler, Accept and the interface button.
    ''' </summary>
    Dim LpnDst As BrireRa.VinLpnsVo6SDO
    Dim LpnItemsDst As BrireRa.VinLpnItemsVo4SDO()
    Dim LpnItemsCountDst As Int64
    Dim SkuValueDst As String
    Const FetchStartDst = 0
    Const FetchSizeDst = 5

#Region "BW Destination"

    ''' <summary>
    ''' Only DoWork and RunWorkerCompleted are wired; the progress and cancellation flags are set
    ''' but no handler uses them.
    ''' </summary>
    Private Sub InitBWDst()
        mBWDst = New BackgroundWorker()
        AddHandler mBWDst.RunWorkerCompleted, AddressOf mBW_RunWorkerCompleted
        AddHandler mBWDst.DoWork, AddressOf mBW_DoWork
        mBWDst.WorkerReportsProgress = True
        mBWDst.WorkerSupportsCancellation = True
    End Sub

    ''' <summary>
    ''' Stores the code and SKU in fields because DoWork reads CodeLpnDst rather than its argument.
    ''' </summary>
    Private Sub RefreshLpnItemListDst(ByVal CurrentIndex As Integer, ByVal LpnCode As String, Optional ByVal Sku As String = Nothing)
        Cursor.Current = Cursors.WaitCursor
        CodeLpnDst = LpnCode
        SkuValueDst = Sku
        ' Clearing LpnDst first means Accept refuses to transfer until the new lookup has finished
        ' and found an LPN.
        LpnDst = Nothing
        mBWDst.RunWorkerAsync(CurrentIndex)
    End Sub

    ''' <summary>
    ''' Runs on the worker thread, so it touches no controls. An exception from the service is
    ''' passed to RunWorkerCompleted through e.Error.
    ''' </summary>
    Private Sub mBW_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)

        Dim CurrentIndex As Integer = CType(e.Argument, Integer)
        CurrentIndexDst = CurrentIndex

        '' Get the LPN by its code
        LpnDst = _Definitions.ServiceMobile.VinLpnsVo6GetList(_Definitions.ctx.TmtOwner.OwnId, _
                                                              _Definitions.ctx.TmtDepot.DptId, CodeLpnDst)

    End Sub

    ''' <summary>
    ''' Runs on the UI thread after DoWork, so it may update controls from the fetched LpnDst.
    ''' </summary>
    Private Sub mBW_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)

        Try
            ' Rethrowing sends a lookup failure to the catch below, where it is shown as a
            ' message.
            If e.Error IsNot Nothing Then Throw e.Error
            ' An LPN that was not found leaves the button hidden and the labels as ClearPanel left
            ' them.
            If LpnDst Is Nothing Then Exit Sub
            BtnInterfaceDst.Visible = True
            ' Blue marks an LPN that can be opened ("CI"); any other interface value is shown in
            ' red.
            If LpnDst.LpnInterface = "CI" Then
                BtnInterfaceDst.BackColor = Color.DodgerBlue
            Else
                BtnInterfaceDst.BackColor = Color.Red
            End If
            BtnInterfaceDst.Text = LpnDst.LpnInterface
            LblLpnStatusDst.Text = LpnDst.LpsDescription
            LblLpnLocationDst.Text = LpnDst.LpnLocation
            If LpnItemsDst Is Nothing Then Exit Sub
            Dim EstimatedRowCount As Int32 = LpnItemsDst.Length


        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, _
                           MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            Cursor.Current = Cursors.Default

        End Try
    End Sub

#End Region

#End Region

#End Region
    ''' <summary>
    ''' On Enter, the typed value is written into the current cell and the focus moves one column to
    ''' the right. Errors here go only to the debug output, so a failed write is silent to the user.
    ''' </summary>
    Private Sub txtCantidad_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCantidad.KeyUp

        Try
            If e.KeyCode = 13 Then
                Dim cellValue As String = txtCantidad.Text
                Dim currentCell As System.Windows.Forms.DataGridCell = dtgResultado.CurrentCell
                dtgResultado(currentCell.RowNumber, currentCell.ColumnNumber) = cellValue
                ' DataGridCell is a value, so this only builds the next position; the grid moves
                ' only when CurrentCell is assigned below.
                currentCell = New System.Windows.Forms.DataGridCell(currentCell.RowNumber, currentCell.ColumnNumber + 1)
                txtCantidad.Visible = False
                dtgResultado.Focus()
                dtgResultado.CurrentCell = currentCell
            End If
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Shows the quantity box only while the current cell is in the column headed "Cantidad", and
    ''' hides it elsewhere. When no table style exists yet, the lookup throws and the error goes to
    ''' the debug output.
    ''' </summary>
    Private Sub dtgResultado_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtgResultado.CurrentCellChanged
        'Código del evento CurrentCellChanged

        Try
            Dim currentCell As System.Windows.Forms.DataGridCell = dtgResultado.CurrentCell
            If dtgResultado.TableStyles(0).GridColumnStyles(currentCell.ColumnNumber).HeaderText = "Cantidad" Then

                'Primer paso: Asignamos la posición de la caja de texto
                txtCantidad.Bounds = dtgResultado.GetCellBounds(dtgResultado.CurrentRowIndex, dtgResultado.CurrentCell.ColumnNumber)

                'Segundo paso: Asignamos el valor actual de la celda a la caja de texto
                Dim cellValue As String = dtgResultado(currentCell.RowNumber, currentCell.ColumnNumber)
                txtCantidad.Text = cellValue

                'Tercer paso: Mostramos la caja de texto y activamos el foco
                txtCantidad.Visible = True
                ' Focusing the box makes the typed digits go to txtCantidad, whose KeyUp writes
                ' them back to the cell.
                txtCantidad.Focus()

                'Cuarto paso : Terminamos la edición pendiente en el enlace a datos del control
                bsResultado.EndEdit()
            Else
                txtCantidad.Visible = False
            End If
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Binds the grid to the dataset through bsResultado, which Initialize rebinds after refilling
    ''' the rows.
    ''' </summary>
    Private Sub TransferLpnsFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            bsResultado.DataSource = dsConsulta
            dtgResultado.DataSource = bsResultado
            ' Only the quantity box edits the grid. Set after the binding, which builds the grid's rows.
            dtgResultado.ReadOnly = True

        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub
End Class
