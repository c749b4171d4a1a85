' Runs a picking screen for one order line handed in by a parent form. Initialize copies that line
' and fills the strategy combo from the service. Choosing a strategy runs Search, which asks the
' service for source LPNs and rebuilds the materiales table and the lvItems list from a
' pipe-delimited answer. Guardar posts a pick for the selected row and adds its quantity to the
' parent line, and InitPercent then redraws the progress. Column clicks keep a per-column sort
' state in _Definitions.dtOrdenamiento, build strOrdenamiento from it and search again, and
' Restaurar clears that state. Initialize must run before the form is used, because every search
' and save reads _lvItem.
Imports System
Imports System.Data
Imports System.Data.SqlServerCe
Imports DalvoDex.BrireRa

Public Class PickingOrderCreateBookingRuleFrm

    ''' <summary>
    ''' Service proxy used for the strategy, LPN and next-code lookups; saving goes through
    ''' _Definitions.ServiceMobile instead.
    ''' </summary>
    Dim DalvodexAMService As New DalvodexAMService

    Private Item As VmtItemsVo4SDO
    Private Skip As Integer
    ''' <summary>
    ''' Page size sent to the service. A Skip of 1 or 0 both become a fetch start of 0 in the
    ''' criteria, while Search passes the raw Skip and Take to the LPN query.
    ''' </summary>
    Private Take As Integer = 500
    ''' <summary>
    ''' Total row count reported by the service in the first element of its answer; Search fills the
    ''' list only when it is above zero.
    ''' </summary>
    Dim EstimateRowCount As Long


    Dim strUbicacion As String = String.Empty
    Dim strMuelleEntrada As String = String.Empty
    Dim strMuelleSalida As String = String.Empty

    Dim strId As String = String.Empty 'Variable para almacenar el valor de identificador que selecciono el usuario

    ''' <summary>
    ''' Sort clause for the LPN query, built in ListView1_ColumnClick as comma-separated "index
    ''' direction" pairs; when empty, Search sends "10 ASC".
    ''' </summary>
    Dim strOrdenamiento As String = ""
    Dim CurrentIndex As Integer
    Dim boolOrdenamiento As Boolean = False
    Dim numColumna As Integer = 0

    Dim strLoactionType As String = String.Empty
    Dim lnLocationId As Long = 0

    Dim strNombreColumna As String = ""
    Private _FrmPadre As Form = Nothing

    ' Porcentaje
    Private numUnidadBase As Integer = 7
    ''' <summary>
    ''' Used when the picked amount equals the units, which also makes a line with zero units and
    ''' zero picked show 100% instead of dividing by zero.
    ''' </summary>
    Private numPercentTotal As Decimal = 100


    ''' <summary>
    ''' Order line from the parent form: sub-items 1 to 3 key the save, 4 and 5 fill the SKU and
    ''' description labels, and 6 and 7 are the amounts InitPercent compares; it is the parent's own
    ''' item, so edits made by Guardar show in the parent list too.
    ''' </summary>
    Private _lvItem As ListViewItem = Nothing
    Private _lvPedidos As ListView = Nothing
    Private _dsPedidos As ConsultaDataSet = Nothing

    ''' <summary>
    ''' Set once the lvItems headers and the dtOrdenamiento rows have been built; later searches
    ''' reuse them, so sort markers in the headers survive. Initialize and the placeholder strategy
    ''' reset it.
    ''' </summary>
    Private boolColumnsCreated As Boolean

    Private drsFiltro As DataRow()


    ''' <summary>
    ''' Click counter stored as "orden" on each sorted column; a lower number puts that column
    ''' earlier in strOrdenamiento.
    ''' </summary>
    Private numColumnClick As Integer = 0

    Public Sub New()
        MyBase.New()

        InitializeComponent()
        SetResources()
    End Sub

    Private Sub PickingOrderCreateBookingRuleFrm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            bsResultado.DataSource = Me.dsConsulta

            DalvodexAMService = New DalvodexAMService

            Skip = 1
            EstimateRowCount = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Takes the caption and back-menu text from resources; the title label is fixed text.
    ''' </summary>
    Private Sub SetResources()
        Me.Text = My.Resources.MobileLang.AppName

        LblTitle.Text = "Alistamiento"

        MIBackForm.Text = My.Resources.MobileLang.AppBackFormBtn

    End Sub

    ''' <summary>
    ''' Must be called by the parent before the form is shown: it clears the list and sort state,
    ''' keeps the parent objects, loads the strategies and shows the progress.
    ''' </summary>
    Public Sub Initialize(ByRef FrmPadre As Form, ByRef lvItem As ListViewItem, ByRef dsPedidos As ConsultaDataSet)
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        _Definitions.dtOrdenamiento.Rows.Clear()

        Me.dsConsulta.materiales.Clear()
        Me.boolColumnsCreated = False
        Me.lvItems.Columns.Clear()
        _Definitions.dtOrdenamiento.Rows.Clear()

        ' These assignments come before the combo is bound, because preselecting the default
        ' strategy fires cmbStrategy_SelectedIndexChanged, whose Search reads _lvItem.
        _FrmPadre = FrmPadre
        _lvItem = lvItem
        _dsPedidos = dsPedidos
        Me.dsConsulta.recepciontareas.Clear()


        Me.LblCurrentUser.Text = _Definitions.ctx.TscUser.UsrName
        Me.ApplyRole()

        Me.SetGrid()

        Me.txtCodigo.Text = String.Empty
        Me.txtLpnDestino.Text = String.Empty

        strOrdenamiento = String.Empty

        Me.lblSku.Text = lvItem.SubItems(4).Text.ToString.Trim
        Me.lblDescription.Text = lvItem.SubItems(5).Text.ToString.Trim


        'Buscar las estrategias de alistamiento
        Dim objResp As TobStrategiesVLSDO()
        Dim objCriteria As New FindCriteria

        objCriteria.fetchSize = Take
        If Skip = 1 Then
            objCriteria.fetchStart = 0
        Else
            objCriteria.fetchStart = Skip
        End If
        Dim Control As New FindControl
        Control.retrieveAllTranslations = False

        objResp = DalvodexAMService.findTobStrategiesVLCriteria(objCriteria, _Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, Control)

        If Not objResp Is Nothing Then
            Dim dt As New DataTable("valores")
            dt.Columns.Add("codigo", Type.GetType("System.String"))
            dt.Columns.Add("descripcion", Type.GetType("System.String"))
            dt.Columns.Add("default", Type.GetType("System.String"))


            ' Placeholder at index 0; cmbStrategy_SelectedIndexChanged treats index 0 as no
            ' strategy and clears the list instead of searching.
            dt.Rows.Add(New Object() {"0", "-"})
            Dim obj As TobStrategiesVLSDO
            For Each obj In objResp
                dt.Rows.Add(New Object() {obj.StrId, obj.StrName, obj.StrDefault})
            Next


            ' ValueMember and DisplayMember are set before DataSource, so the binding uses codigo
            ' and descripcion from the start.
            Me.cmbStrategy.ValueMember = "codigo"
            Me.cmbStrategy.DisplayMember = "descripcion"
            Me.cmbStrategy.DataSource = dt


            ' Seleccionar por defecto default='Y'
            Dim fila As DataRow()

            ' Only the first strategy marked Y is preselected; if none is marked, the combo stays
            ' where binding left it.
            fila = dt.Select("default = 'Y'", "")
            If fila.Length > 0 Then
                Me.cmbStrategy.SelectedValue = fila(0)("codigo").ToString
            End If

        End If

        Me.InitPercent()

        Me.txtCodigo.Focus()


    End Sub


    ''' <summary>
    ''' Reads the units from sub-item 6 and the picked amount from sub-item 7 of the parent line,
    ''' and shows "picked/units" with a two-decimal percentage; for example, 4 of 10 gives "4/10"
    ''' and "40.00%". Non-numeric text throws to the caller, and so does zero units with a nonzero
    ''' picked amount.
    ''' </summary>
    Private Sub InitPercent()
        Try

            Dim numPercent As Decimal = 0
            Dim numUnidades As Decimal = 0
            Dim numCantidadAlistada As Decimal = 0


            numUnidades = CType(_lvItem.SubItems(6).Text.Trim, Decimal)
            numCantidadAlistada = CType(_lvItem.SubItems(7).Text.Trim, Decimal)


            If (numCantidadAlistada = numUnidades) Then
                numPercent = numPercentTotal
            Else
                numPercent = (numCantidadAlistada / numUnidades) * 100
            End If

            Me.lblCountOrder.Text = numCantidadAlistada.ToString + "/" + numUnidades.ToString
            Me.lblPorcent.Text = numPercent.ToString("N2") + "%"

        Catch ex As Exception

            Throw ex

        End Try
    End Sub


    Public Sub ApplyRole()
    End Sub

    ''' <summary>
    ''' Setting DialogResult closes the form when it is shown modally.
    ''' </summary>
    Private Sub BackForm_Action()

        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    ''' <summary>
    ''' Reloads source LPNs for the chosen strategy, the parent SKU and the txtCodigo filter. The
    ''' answer is an array: element 0 is the row count, element 1 holds the pipe-separated headers,
    ''' and each later element is one pipe-separated data row whose values fill the columns by
    ''' position.
    ''' </summary>
    Private Sub Search()
        Try
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            Me.txtBooking.Text = String.Empty

            strUbicacion = "N"
            strMuelleEntrada = "N"
            strMuelleSalida = "N"

            ''variables necesarias para el archivo plano y realizar el ordenamiento
            Dim vo4s As ConsultaDataSet.materialesRow = Nothing
            Dim strSeparador As String = "|"
            Dim itemVo As Integer = 0
            Dim valores As String() = Nothing
            Dim itemValue As String
            Dim itemColumn As String

            Dim objCriteria As New FindCriteria
            objCriteria.fetchSize = Take
            If Skip = 1 Then
                objCriteria.fetchStart = 0
            Else
                objCriteria.fetchStart = Skip
            End If
            Dim Control As New FindControl
            Control.retrieveAllTranslations = False

            dsConsulta.recepciontareas.Clear()

            valores = Nothing
            Me.EstimateRowCount = 0

            ' With no column sort chosen, the fixed "10 ASC" clause is sent; otherwise the clause
            ' from ListView1_ColumnClick is used.
            If String.IsNullOrEmpty(strOrdenamiento) Then
                ' si el ordenamiento esta vacio buscamos por el identificador del pedido
                valores = DalvodexAMService.findLpnsByStrategyVOCriteria(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, CType(Me.cmbStrategy.SelectedValue.ToString, Long), Me._lvItem.SubItems(4).Text.ToString, Me.txtCodigo.Text, "10 ASC", Me.Skip, Me.Take)
            Else
                valores = DalvodexAMService.findLpnsByStrategyVOCriteria(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, CType(Me.cmbStrategy.SelectedValue.ToString, Long), Me._lvItem.SubItems(4).Text.ToString, Me.txtCodigo.Text, strOrdenamiento, Me.Skip, Me.Take)
            End If

            vo4s = Nothing

            If valores IsNot Nothing Then
                If valores.Length > 0 Then
                    ' SetGrid drops every column and row of materiales, so case 1 below must
                    ' recreate the columns before any data row is added.
                    Me.SetGrid()
                End If

                For i As Integer = 0 To valores.Length - 1
                    Select Case i
                        Case 0
                            Me.EstimateRowCount = Integer.Parse(valores(i))
                        Case 1
                            For Each itemColumn In valores(i).Split(strSeparador)
                                ' A header becomes a column name by removing spaces and turning
                                ' "/" and "-" into "_"; for example, "Fecha Venc/Lote" gives
                                ' "FechaVenc_Lote". The ListView header loop applies the same
                                ' rule, so both sides match.
                                Me.strNombreColumna = itemColumn.Replace(" ", "").Replace("/", "_").Replace("-", "_")
                                If Not Me.dsConsulta.materiales.Columns.Contains(Me.strNombreColumna) Then
                                    Me.dsConsulta.materiales.Columns.Add(Me.strNombreColumna, System.Type.GetType("System.String"))
                                End If
                            Next
                        Case Else
                            itemVo = 0
                            vo4s = Me.dsConsulta.materiales.NewmaterialesRow
                            For Each itemValue In valores(i).Split(strSeparador)
                                ' Values go to columns by position, so a row with more fields than
                                ' headers throws, and a row with fewer leaves the remaining
                                ' columns DBNull.
                                vo4s.Item(itemVo) = itemValue
                                itemVo = itemVo + 1
                            Next
                            Me.dsConsulta.materiales.AddmaterialesRow(vo4s)
                    End Select
                Next
            End If

            If Me.EstimateRowCount > 0 Then
                Me.lvItems.Items.Clear()

                Dim intPos As Integer = 0
                Dim numPos As Integer = 0
                If valores IsNot Nothing Then
                    '' Creamos las columnas del LisView
                    If Not Me.boolColumnsCreated Then
                        Me.boolColumnsCreated = True
                        Me.lvItems.Columns.Clear()
                        ' This zero-width first column holds each ListViewItem's own Text, which
                        ' LoadListView leaves empty, so the added sub-items line up with the data
                        ' columns from column 1 on. dtOrdenamiento gets a matching row at position
                        ' 0.
                        Me.lvItems.Columns.Add("X", 0, HorizontalAlignment.Center)
                        Dim itemHeader As String
                        Dim intColWidth As Integer
                        _Definitions.dtOrdenamiento.Rows.Add(numPos, "X", "", 0)
                        numPos = 1
                        For z As Integer = 0 To valores(1).Split(strSeparador).Length - 1
                            itemHeader = valores(1).Split(strSeparador)(z)
                            Me.strNombreColumna = itemHeader.Replace(" ", "").Replace("/", "_").Replace("-", "_")
                            ' Width is ten pixels per character, based on whichever is longer: the
                            ' column name or the greatest value that Compute's max returns. For
                            ' example, header "Lote" with max value "LT009" gives 50. The "No."
                            ' column is fixed at 34.
                            If itemHeader <> "No." Then
                                Me.numUnidadBase = 10
                                If Me.dsConsulta.materiales.Compute(("max(" + strNombreColumna + ")"), "").ToString.Length < CType(strNombreColumna.Length.ToString, Integer) Then
                                    intColWidth = CType(itemHeader.Length.ToString, Integer) * Me.numUnidadBase
                                Else
                                    intColWidth = CType(Me.dsConsulta.materiales.Compute(("max(" + strNombreColumna + ")"), "").ToString.Length.ToString, Integer) * Me.numUnidadBase
                                End If

                            Else
                                intColWidth = 34
                            End If

                            Me.dsConsulta.materiales.Columns(z).MaxLength = intColWidth
                            ' LpnItemId gets no ListView column and no sort row, so numPos numbers
                            ' only the shown columns and matches the ListView column index.
                            ' LoadListView keeps the LpnItemId value in each item's Tag.
                            If itemHeader <> "LpnItemId" Then
                                Me.lvItems.Columns.Add(Me.dsConsulta.materiales.Columns(z).ColumnName, intColWidth, HorizontalAlignment.Left)
                                _Definitions.dtOrdenamiento.Rows.Add(numPos, Me.dsConsulta.materiales.Columns(z).ColumnName, "", 0)
                                numPos = numPos + 1
                            End If
                        Next
                    End If

                    Me.LoadListView()
                End If
            Else
                MessageBox.Show("No se encontro información para el item seleccionado")
            End If

            ' txtBooking is editable only while there are rows to book against.
            If Me.lvItems.Items.Count = 0 Then
                Me.txtBooking.ReadOnly = True
            Else
                Me.txtBooking.ReadOnly = False
                Me.txtBooking.Focus()
            End If

        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)

        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Builds one ListViewItem per materiales row, copying every column except LpnItemId as
    ''' sub-items in column order and storing LpnItemId in the Tag, which Guardar sends to the
    ''' service. Selecting the first row fires lvItems_SelectedIndexChanged, which prefills
    ''' txtBooking.
    ''' </summary>
    Private Sub LoadListView()
        Try

            Dim lvItem As New ListViewItem
            Dim idLPN As String = String.Empty

            For i As Integer = 0 To Me.dsConsulta.materiales.Rows.Count - 1
                ''Limpiamos el id de la variable
                idLPN = String.Empty

                ''Iniciamos el objeto para crear el View 
                lvItem = New ListViewItem

                For j As Integer = 0 To Me.dsConsulta.materiales.Columns.Count - 1
                    ''Filtramos para recuperar el identificador
                    If Me.dsConsulta.materiales.Columns(j).ColumnName.Trim = "LpnItemId" Then
                        idLPN = Me.dsConsulta.materiales.Rows(i).Item(j).ToString
                    Else
                        lvItem.SubItems.Add(Me.dsConsulta.materiales.Rows(i).Item(j).ToString)
                    End If
                Next

                Me.lvItems.Items.Add(lvItem).Tag = idLPN
            Next

            'Seleccionamos la primer fila
            If Me.lvItems.Items.Count > 0 Then
                Me.lvItems.Items(0).Selected = True
                Me.InitPercent()
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Returns the text unchanged, or an empty string when it is Nothing or empty.
    ''' </summary>
    Private Function SetValores(ByVal strCampo As String) As String
        Return IIf(String.IsNullOrEmpty(strCampo), "", strCampo)
    End Function


    Private Sub ClearItem()
        Me.txtCodigo.Text = String.Empty
    End Sub

    ''' <summary>
    ''' Removes every sort: it strips the &lt; and &gt; markers from the headers, blanks
    ''' ordenamiento and zeros orden in dtOrdenamiento, then searches again with the default clause.
    ''' </summary>
    Private Sub Restaurar()
        Try

            Me.strOrdenamiento = String.Empty
            Me.numColumnClick = 0
            For i As Integer = 0 To lvItems.Columns.Count - 1
                lvItems.Columns(i).Text = lvItems.Columns(i).Text.Replace("<", "").Replace(">", "")
            Next


            For i As Integer = 0 To _Definitions.dtOrdenamiento.Rows.Count - 1
                _Definitions.dtOrdenamiento.Rows(i).Item("ordenamiento") = ""
                _Definitions.dtOrdenamiento.Rows(i).Item("orden") = 0
            Next


            Me.Search()


            Return

        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)

        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Sub

#Region "Controls"

    Private Sub MIBackForm_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MIBackForm.Click
        Me.BackForm_Action()
    End Sub

    Private Sub btnBorrarCodigo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBorrarCodigo.Click
        Try
            Me.ClearItem()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub txtCodigo_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtCodigo.KeyUp
        Try
            If e.KeyCode = Keys.Enter Then
                ' Enter runs a search filtered by the typed code, then clears the box for the next
                ' scan and moves to the destination LPN.
                Me.Search()
                Me.txtCodigo.Text = String.Empty
                Me.txtLpnDestino.Focus()
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Empties the materiales table, including its column definitions, and the ListView items; the
    ''' ListView columns are kept.
    ''' </summary>
    Private Sub SetGrid()
        Me.dsConsulta.materiales.Columns.Clear()
        Me.dsConsulta.materiales.Rows.Clear()

        Me.lvItems.Items.Clear()
    End Sub

#End Region

    Private Sub cmbStrategy_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbStrategy.SelectedIndexChanged
        Try
            ' Index 0 is the "-" placeholder from Initialize. Choosing it clears the rows, headers
            ' and sort rows and resets boolColumnsCreated, so the next search rebuilds them.
            If Me.cmbStrategy.SelectedIndex > 0 Then
                Me.Search()
            Else
                Me.dsConsulta.recepciontareas.Clear()
                Me.boolColumnsCreated = False
                _Definitions.dtOrdenamiento.Rows.Clear()
                Me.lvItems.Columns.Clear()
                Me.lvItems.Items.Clear()

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ' Evento cuando se hace click sobre un registro del listview
    Private Sub lvItems_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lvItems.SelectedIndexChanged
        Try

            Me.txtBooking.Text = String.Empty

            ' Prefill rule for the quantity: with numCantidadAlistada at zero, a non-empty
            ' sub-item 12 gives "1"; otherwise sub-item 4 is copied unless it is "0", and then the
            ' box stays empty.
            If Me.lvItems.SelectedIndices.Count > 0 Then

                Dim numCantidadAlistada As Decimal = 0

                If Not String.IsNullOrEmpty(Me.lvItems.Items(Me.lvItems.SelectedIndices(0)).SubItems(6).Text.Trim) Then
                    Me.lvItems.Items(Me.lvItems.SelectedIndices(0)).SubItems(6).Text.Trim()
                End If

                If numCantidadAlistada = 0 Then
                    If Not String.IsNullOrEmpty(Me.lvItems.Items(Me.lvItems.SelectedIndices(0)).SubItems(12).Text.Trim) Then
                        Me.txtBooking.Text = "1"
                    Else
                        If Me.lvItems.Items(Me.lvItems.SelectedIndices(0)).SubItems(4).Text.Trim <> "0" Then
                            Me.txtBooking.Text = Me.lvItems.Items(Me.lvItems.SelectedIndices(0)).SubItems(4).Text.Trim
                        Else
                            Me.txtBooking.Text = String.Empty
                        End If

                    End If

                Else
                    Me.txtBooking.Text = (numCantidadAlistada).ToString
                End If

                Me.txtBooking.Focus()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)

        End Try
    End Sub

    Private Sub InitLpnDestino()

    End Sub

    Private Sub txtBooking_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtBooking.KeyUp
        Try

            ' Enter saves; errors from Guardar, including failed number conversions, show here as
            ' a message box.
            If e.KeyCode = Keys.Enter Then
                Me.Guardar()
            Else

                Me.InitLpnDestino()

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub txtLpnDestino_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtLpnDestino.KeyUp
        If e.KeyCode = Keys.Enter Then
            Me.txtBooking.Focus()
        End If
    End Sub

    Private Sub MitAceptar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MitAceptar.Click
        Try
            Me.Guardar()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Checks that a source row is selected and a quantity is entered, asks for confirmation, then
    ''' posts the pick. The call sends the parent line's sub-items 1 to 3, the selected row's
    ''' LpnItemId from its Tag, the destination LPN, the quantity and the user name. Any non-numeric
    ''' key or quantity throws before the call, and the error is passed back to the handler.
    ''' </summary>
    Private Sub Guardar()
        Try
            If Me.lvItems.SelectedIndices.Count = 0 Then
                MessageBox.Show("Es necesario seleccionar un LPN origen")

            ElseIf String.IsNullOrEmpty(Me.txtBooking.Text) Then
                MessageBox.Show("Es necesario ingresar la cantidad confirmada")
            Else
                If MessageBox.Show("Esta seguro que desea guadar el pedido actual", "Confirmación", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then

                    System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

                    _Definitions.ServiceMobile.processPickingLineUfn( _
                                    _Definitions.ctx.TmtOwner.OwnId, _
                                    _Definitions.ctx.TmtDepot.DptId, _
                                    CType(Me._lvItem.SubItems(1).Text, Long), _
                                    CType(Me._lvItem.SubItems(2).Text, Long), _
                                    CType(Me._lvItem.SubItems(3).Text, Long), _
                                    CType(Me.lvItems.Items(Me.lvItems.SelectedIndices(0)).Tag.ToString, Long), _
                                    Me.txtLpnDestino.Text, _
                                    CType(Me.txtBooking.Text, Decimal), _
                                    _Definitions.ctx.TscUser.UsrName _
                                )

                    ' These updates run only after the service call returns. The quantity replaces
                    ' sub-item 6 of the selected row and is added to the parent's sub-item 7; for
                    ' example, 3 already picked plus 2 gives 5. InitPercent then shows the new
                    ' progress.
                    Me.lvItems.Items(Me.lvItems.SelectedIndices(0)).SubItems.Item(6).Text = Me.txtBooking.Text

                    Me._lvItem.SubItems(7).Text = CType(Me._lvItem.SubItems(7).Text, Decimal) + CType(Me.txtBooking.Text, Decimal)

                    Me.InitPercent()

                    MessageBox.Show("Alistamiento guardado con exito")

                    Me.txtLpnDestino.Text = String.Empty

                    Me.txtCodigo.Focus()
                End If
            End If 'If Me.lvItems.SelectedIndices.Count = 0

        Catch ex As Exception
            Throw ex

        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub Label3_ParentChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Label3.ParentChanged

    End Sub

    Private Sub BtnLpnClear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnLpnClear.Click
        Try
            Me.ClearLpn()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub ClearLpn()
        Me.txtLpnDestino.Text = ""
        Me.txtLpnDestino.Focus()
    End Sub

    Private Sub btnCrearSecuenciaLPN_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCrearSecuenciaLPN.Click
        Try
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            ' Fetches the next LPN code for the owner and depot into the destination box, then
            ' returns focus to the code scan.
            Me.txtLpnDestino.Text = DalvodexAMService.getLpnNextCode(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId)
            Me.txtCodigo.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub btnRestaurar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRestaurar.Click
        ' Returns to the first page before the sorts are cleared and the search repeats.
        Me.Skip = 1
        Me.Restaurar()
    End Sub

    ''' <summary>
    ''' Toggles the clicked column: a header starting with "&gt;" is ascending and becomes DESC, and
    ''' any other header becomes ASC. Its orden takes the click counter, so sorts apply in click
    ''' order and clicking a column again moves it to the end. For example, clicking columns 2, then
    ''' 5, then 2 again gives "5 ASC,2 DESC".
    ''' </summary>
    Private Sub ListView1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lvItems.ColumnClick
        Try
            Dim rows As DataRow()
            Dim rowsOrden As DataRow()
            Me.numColumna = e.Column


            Dim blnEstado As Boolean = True
            If Me.lvItems.Columns(e.Column).Text.Split(">"c).Length > 1 Then
                blnEstado = False
            End If

            ' idcolumna equals the ListView column index because Search numbers only the shown
            ' columns, starting with 0 for the hidden "X" column.
            rows = _Definitions.dtOrdenamiento.Select("idcolumna = " & numColumna & "", "")
            If rows.Length > 0 Then
                If blnEstado Then
                    rows(0).Item("ordenamiento") = "ASC"
                Else
                    rows(0).Item("ordenamiento") = "DESC"
                End If

                rows(0)("orden") = Me.numColumnClick

            End If


            Me.strOrdenamiento = String.Empty
            ' Only columns that have a direction take part, joined with commas in ascending orden.
            rowsOrden = _Definitions.dtOrdenamiento.Select("ordenamiento <> ''", "orden asc")
            For i As Integer = 0 To rowsOrden.Length - 1
                If i = rowsOrden.Length - 1 Then
                    strOrdenamiento = strOrdenamiento & (rowsOrden(i)("idcolumna") & " " & rowsOrden(i)("ordenamiento"))
                Else
                    strOrdenamiento = strOrdenamiento & (rowsOrden(i)("idcolumna") & " " & rowsOrden(i)("ordenamiento") & ",")
                End If

            Next


            ' The header is rebuilt from nombrecolumna instead of prefixing the current text, so
            ' markers never pile up.
            If rows(0)("ordenamiento") = "ASC" Then
                '' Cambiar encabezado Ascendente
                Me.lvItems.Columns(e.Column).Text = ">" & rows(0)("nombrecolumna")
            End If

            If rows(0)("ordenamiento") = "DESC" Then
                '' Cambiar encabezado Descendente
                Me.lvItems.Columns(e.Column).Text = "<" & rows(0)("nombrecolumna")
            End If

            Me.Search()


            ' Incremented after the search, so the next clicked column gets a higher orden than
            ' every earlier one.
            Me.numColumnClick = Me.numColumnClick + 1

            Return

        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)

            Return


        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Sub



    ''' <summary>
    ''' Uses sub-item 10 of the selected row as the txtCodigo filter and searches again through
    ''' FiltrarLote; nothing happens if no row is selected or that sub-item is empty.
    ''' </summary>
    Private Sub MitSeleccionarLote_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MitSeleccionarLote.Click
        Try
            If Me.lvItems.SelectedIndices.Count > 0 Then
                If Not String.IsNullOrEmpty(Me.lvItems.Items(Me.lvItems.SelectedIndices(0)).SubItems(10).Text) Then
                    Me.txtCodigo.Text = Me.lvItems.Items(Me.lvItems.SelectedIndices(0)).SubItems(10).Text
                    Me.FiltrarLote()
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)

        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Same sequence as pressing Enter in txtCodigo: search with the filter, clear it and move to
    ''' the destination LPN.
    ''' </summary>
    Private Sub FiltrarLote()
        Try
            Me.Search()
            Me.txtCodigo.Text = String.Empty
            Me.txtLpnDestino.Focus()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

End Class
