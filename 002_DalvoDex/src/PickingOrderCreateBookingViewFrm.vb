' Shows the LPN lines of one picking order line and lets the operator remove a selected line. A
' parent form passes a ListViewItem through Initialize, which rebuilds the materiales table schema
' and the list columns and fills the SKU, description and progress labels. The Load event then
' runs Search, which asks the mobile service for records by the id in subitem 2 of that item and
' copies them into materiales and then into lvItems. Guardar sends the PkoId of the selected row
' to the service's delete call and reruns Search. Initialize must run before the form loads,
' because Search and InitPercent read the stored item.
Imports DalvoDex.BrireRa
Imports System.Data.SqlServerCe
Imports System.Security

Public Class PickingOrderCreateBookingViewFrm
    Public Sub New()

        ' Llamada necesaria para diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Me.SetResources()

    End Sub


    ''' <summary>
    ''' Replaced by a new instance on each Load.
    ''' </summary>
    Private DalvodexAMService As New DalvodexAMService
    Dim Item As VmtItemsVo4SDO
    ''' <summary>
    ''' Row offset passed to the service; Load sets it to 1, and a value of 1 maps fetchStart to 0.
    ''' </summary>
    Dim Skip As Integer
    ''' <summary>
    ''' Page size: the most records requested from the service per Search.
    ''' </summary>
    Dim Take As Integer = 500
    ''' <summary>
    ''' Set to the number of list rows after a successful Search, and reset to 0 on Load.
    ''' </summary>
    Dim EstimateRowCount As Long
    Dim strUbicacion As String = String.Empty
    Dim strMuelleEntrada As String = String.Empty
    Dim strMuelleSalida As String = String.Empty
    Dim strId As String = String.Empty
    Dim strOrdenamiento As String = ""
    Dim CurrentIndex As Integer
    Dim boolOrdenamiento As Boolean = False
    Dim numColumna As Integer = 0
    Dim strLoactionType As String = String.Empty
    Dim lnLocationId As Long = 0
    Dim strNombreColumna As String = ""

#Region "Variables"
    Private _FrmPadre As Form = Nothing
    Private numUnidadBase As Integer = 7
    ''' <summary>
    ''' Percentage shown when the crossed quantity equals the ordered quantity.
    ''' </summary>
    Private numPercentTotal As Decimal = 100
    ''' <summary>
    ''' Row of the parent's list for the current order line; subitem 2 holds the id sent to the
    ''' search, 4 and 5 the SKU and description, 6 and 7 the ordered and crossed quantities.
    ''' </summary>
    Private _lvItem As ListViewItem = Nothing
    Private _lvPedidos As ListView = Nothing
    Private _dsPedidos As ConsultaDataSet = Nothing
    Private boolColumnsCreated As Boolean = False
    Private drsFiltro() As DataRow
#End Region

    ''' <summary>
    ''' Binds the result source to the dataset, resets paging and loads the first page; any error is
    ''' shown to the user instead of propagating.
    ''' </summary>
    Private Sub PickingOrderCreateBookingViewFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            bsResultado.DataSource = dsConsulta
            DalvodexAMService = New DalvodexAMService
            Skip = 1
            EstimateRowCount = 0

            Search()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub SetResources()

        Me.Text = My.Resources.MobileLang.AppName
        LblTitle.Text = "Alistamiento"
        MIBackForm.Text = My.Resources.MobileLang.AppBackFormBtn

    End Sub

    ''' <summary>
    ''' Must be called before the form is shown. Resets all grid state, stores the parent
    ''' references, rebuilds the schema and columns, then shows progress from the passed item.
    ''' </summary>
    Public Sub Initialize(ByRef FrmPadre As Form, ByRef lvItem As ListViewItem, ByRef dsPedidos As ConsultaDataSet)
        Cursor.Current = Cursors.WaitCursor
        _Definitions.dtOrdenamiento.Rows.Clear()
        dsConsulta.materiales.Clear()
        boolColumnsCreated = False
        lvItems.Columns.Clear()
        _Definitions.dtOrdenamiento.Rows.Clear()
        _FrmPadre = FrmPadre
        _lvItem = lvItem
        _dsPedidos = dsPedidos
        Me.dsConsulta.recepciontareas.Clear()
        LblCurrentUser.Text = _Definitions.ctx.TscUser.UsrName
        ApplyRole()
        ' SetGrid drops the materiales columns, so the check below finds none and recreates the
        ' five columns in the same order Search fills them.
        SetGrid()


        strOrdenamiento = String.Empty
        lblSku.Text = lvItem.SubItems.Item(4).Text.ToString.Trim
        lblDescription.Text = lvItem.SubItems.Item(5).Text.ToString.Trim

        Dim strOrderBy As String
        Dim FindControl As FindControl
        Dim objFindCriteria As FindCriteria = New FindCriteria()
        objFindCriteria.fetchSize = Take
        If Skip = 1 Then
            objFindCriteria.fetchStart = 0
        Else
            objFindCriteria.fetchStart = Skip
        End If

        FindControl = New FindControl()
        FindControl.retrieveAllTranslations = False


        If dsConsulta.materiales.Columns.Count = 0 Then
            dsConsulta.materiales.Columns.Add("PkoId", GetType(Long))
            dsConsulta.materiales.Columns.Add("LpnCode", GetType(String)).Caption = "Lpn"
            dsConsulta.materiales.Columns.Add("LpiLot", GetType(String)).Caption = "Lote"
            dsConsulta.materiales.Columns.Add("LpiExpiryDate", GetType(String)).Caption = "Fecha Expiración"
            dsConsulta.materiales.Columns.Add("LpiSerial", GetType(String)).Caption = "Serial"
        End If

        Dim x As Integer = 0
        strOrderBy = String.Empty
        Dim strValor As Integer = 0
        lvItems.Columns.Clear()
        ' The zero-width first column sits under the blank text of each ListViewItem, so data
        ' values start at subitem 1.
        lvItems.Columns.Add("X", 0, HorizontalAlignment.Center)

        For j = 0 To dsConsulta.materiales.Columns.Count - 1

            strOrderBy = dsConsulta.materiales.Columns(j).ToString
            strNombreColumna = strOrderBy.Replace(" ", "").Replace("/", "_").Replace("-", "_")
            strValor = 10
            ' Width comes from the longer of the column name and the widest stored value, at 10
            ' per character; with an empty table, LpiLot has a max of length 0 against a name of
            ' length 6, giving 6 × 10 = 60.
            If CInt(dsConsulta.materiales.Compute("max(" + strNombreColumna + ")", "").ToString.Length.ToString) < CInt(strNombreColumna.Length.ToString) Then
                x = CInt(strOrderBy.Length.ToString) * strValor
            Else
                x = CInt(dsConsulta.materiales.Compute("max(" + strNombreColumna + ")", "").ToString.Length.ToString) * strValor
            End If
            ' The computed width is replaced here: PkoId is hidden with width 0 and every other
            ' column gets 100.
            If strOrderBy = "PkoId" Then
                x = 0
            Else
                x = 100
            End If
            lvItems.Columns.Add(dsConsulta.materiales.Columns.Item(j).ColumnName, x, HorizontalAlignment.Left).Text = dsConsulta.materiales.Columns.Item(j).Caption

        Next
        InitPercent()

        Return


    End Sub

    ''' <summary>
    ''' Shows progress as crossed/ordered plus a percentage with two decimals; for example, 3 of 4
    ''' shows 3/4 and 75.00%. Equal quantities short-circuit to 100, so 0 of 0 shows 100.00%. Text
    ''' that does not convert to a number, or an ordered quantity of 0 with a nonzero crossed one,
    ''' throws, and the exception is rethrown to the caller.
    ''' </summary>
    Private Sub InitPercent()

        Try

            Dim numPercent As Decimal = 0
            Dim numCantidadPedido As Decimal = 0
            Dim numCantidadCrusada As Decimal = 0

            numCantidadPedido = _lvItem.SubItems(6).Text.Trim
            numCantidadCrusada = _lvItem.SubItems(7).Text.Trim
            If numCantidadCrusada = numCantidadPedido Then
                numPercent = numPercentTotal
            Else
                numPercent = numCantidadCrusada / numCantidadPedido * 100.0D
            End If
            lblCountOrder.Text = numCantidadCrusada.ToString() & "/" & numCantidadPedido.ToString()
            lblPorcent.Text = numPercent.ToString("N2") & "%"
        Catch ex As Exception
            Throw ex
        End Try


    End Sub

    Public Sub ApplyRole()

    End Sub
    ''' <summary>
    ''' Setting DialogResult closes the form when it was shown modally and returns OK to the caller.
    ''' </summary>
    Private Sub BackForm_Action()
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' Loads one page of records for the current order line. The result is stored in the shared
    ''' _Definitions.VobPickingTplOolVo1, copied to materiales rows and from there to list items.
    ''' The table and the list are cleared first, so a rerun after a delete shows only the returned
    ''' records. Errors are shown in a message box, and the cursor is restored in every case.
    ''' </summary>
    Private Sub Search()
        Try

            Dim strOrderBy As String
            Dim FindControl As FindControl
            Dim objFindCriteria As FindCriteria
            Dim intResultado As Integer
            Dim strValores() As String
            Cursor.Current = Cursors.WaitCursor
            strUbicacion = "N"
            strMuelleEntrada = "N"
            strMuelleSalida = "N"
            Dim dr As ConsultaDataSet.materialesRow = Nothing
            Dim strConsulta As String = "|"
            Dim intCuantos As Integer = 0
            Dim strArrayValues() As String = Nothing
            objFindCriteria = New FindCriteria()
            objFindCriteria.fetchSize = Take
            If Skip = 1 Then
                objFindCriteria.fetchStart = 0
            Else
                objFindCriteria.fetchStart = Skip
            End If


            FindControl = New FindControl()
            FindControl.retrieveAllTranslations = False
            dsConsulta.recepciontareas.Clear()
            strArrayValues = Nothing

            ' The id comes from subitem 2 of the parent item; owner and depot come from the
            ' session context, and Skip and Take are passed as they are.
            _Definitions.VobPickingTplOolVo1 = _Definitions.ServiceMobile.findVobPickingTplOolVo1Criteria(CLng(_lvItem.SubItems.Item(2).Text), _Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, Skip, Take)
            dsConsulta.materiales.Clear()
            lvItems.Items.Clear()
            ' A Nothing result leaves the grid empty without an error.
            If (Not _Definitions.VobPickingTplOolVo1 Is Nothing) Then

                Dim drNew As ConsultaDataSet.materialesRow = Nothing

                For intCuantos = 0 To _Definitions.VobPickingTplOolVo1.Count - 1
                    drNew = dsConsulta.materiales.NewmaterialesRow
                    drNew.Item("PkoId") = _Definitions.VobPickingTplOolVo1(intCuantos).PkoId
                    drNew.Item("LpnCode") = _Definitions.VobPickingTplOolVo1(intCuantos).LpnCode
                    drNew.Item("LpiLot") = _Definitions.VobPickingTplOolVo1(intCuantos).LpiLot
                    drNew.Item("LpiExpiryDate") = _Definitions.VobPickingTplOolVo1(intCuantos).LpiExpiryDate
                    drNew.Item("LpiSerial") = _Definitions.VobPickingTplOolVo1(intCuantos).LpiSerial
                    dsConsulta.materiales.AddmaterialesRow(drNew)
                Next

                If _Definitions.VobPickingTplOolVo1.Count > 0 Then
                    Dim lviItem As New ListViewItem
                    For x As Integer = 0 To dsConsulta.materiales.Count - 1
                        lviItem = New ListViewItem
                        For y As Integer = 0 To dsConsulta.materiales.Columns.Count - 1
                            ' Each item's own text stays blank under the hidden X column, so
                            ' subitem 1 holds PkoId, which is where Guardar reads it.
                            lviItem.SubItems.Add((dsConsulta.materiales(x).Item(y)).ToString)
                        Next
                        lvItems.Items.Add(lviItem)
                    Next
                    EstimateRowCount = lvItems.Items.Count
                    lvItems.Items.Item(0).Focused = True


                End If

            End If


        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds list items from materiales, moving any LpnItemId column value into the item's Tag
    ''' instead of a subitem. When there is at least one row, it selects the first and refreshes
    ''' progress.
    ''' </summary>
    Private Sub LoadListView()

        Try
            Dim OlvItem As New ListViewItem
            Dim strLpn As String = String.Empty
            Dim x, y As Integer

            For x = 0 To dsConsulta.materiales.Rows.Count - 1
                strLpn = String.Empty
                OlvItem = New ListViewItem
                For y = 0 To dsConsulta.materiales.Columns.Count - 1
                    If dsConsulta.materiales.Columns.Item(y).ColumnName.Trim() = "LpnItemId" Then
                        strLpn = (dsConsulta.materiales.Rows(x).Item(y)).ToString
                    Else
                        OlvItem.SubItems.Add((dsConsulta.materiales.Rows(x).Item(y)).ToString)
                    End If

                Next
                lvItems.Items.Add(OlvItem).Tag = strLpn
            Next

            If lvItems.Items.Count > 0 Then
                lvItems.Items.Item(0).Selected = True
                InitPercent()
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Maps Nothing and empty to an empty string and returns any other value unchanged.
    ''' </summary>
    Private Function SetValores(ByVal strCampo As String) As String
        Return IIf(String.IsNullOrEmpty(strCampo), "", strCampo)
    End Function

    Private Sub ClearItem()


    End Sub

    Private Sub MIBackForm_Click(sender As Object, e As EventArgs) Handles MIBackForm.Click
        BackForm_Action()
    End Sub



    Private Sub btnBorrarCodigo_Click(sender As Object, e As EventArgs)
        Try
            ClearItem()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Clears columns as well as rows, so Initialize must add the schema again before Search adds
    ''' rows.
    ''' </summary>
    Private Sub SetGrid()
        Me.dsConsulta.materiales.Columns.Clear()
        Me.dsConsulta.materiales.Rows.Clear()
        lvItems.Items.Clear()
    End Sub

#Region "Box IN"



    Private Sub InitLpnDestino()


    End Sub

    ''' <summary>
    ''' Enter saves the selected row; any other key calls InitLpnDestino, which has an empty body.
    ''' </summary>
    Private Sub txtBooking_KeyUp(sender As Object, e As KeyEventArgs)

        Try

            If e.KeyCode = Keys.Enter Then
                Guardar()
            Else
                InitLpnDestino()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

#End Region


    ''' <summary>
    ''' Menu action that saves; errors raised by Guardar are shown here rather than escaping the
    ''' event handler.
    ''' </summary>
    Private Sub MitDeshacer_Click(sender As Object, e As EventArgs) Handles MitDeshacer.Click
        Try
            Guardar()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Removes the selected LPN line after a Yes confirmation. It sends owner, depot, the PkoId
    ''' from subitem 1 and the user name to deletePickingLineUfn, then reloads through Search and
    ''' redraws progress. InitPercent reads the parent's item, which this form never changes, so the
    ''' progress labels keep the values passed in. With no selection it shows a message and returns;
    ''' exceptions are rethrown, and the cursor is reset in every case.
    ''' </summary>
    Private Sub Guardar()
        Try

            If lvItems.SelectedIndices.Count = 0 Then
                MessageBox.Show("Es necesario seleccionar un LPN origen")
                Exit Sub
            End If

            If MessageBox.Show("Esta seguro que desea guadar el pedido actual", "Confirmación", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                Cursor.Current = Cursors.WaitCursor
                _Definitions.ServiceMobile.deletePickingLineUfn(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, lvItems.Items(lvItems.SelectedIndices(0)).SubItems(1).Text, _Definitions.ctx.TscUser.UsrName)
                Search()
                InitPercent()
                MessageBox.Show("Registro guardado con exito")

            End If

        Catch ex As Exception
            Throw ex
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Sub

    Private Sub Label3_ParentChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub BtnLpnClear_Click(sender As Object, e As EventArgs)

        Try
            ClearLpn()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub ClearLpn()


    End Sub

End Class
