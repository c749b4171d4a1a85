' Lets an operator reserve stock for one order line. Initialize takes the order row and the
' calling form, fills the strategy combo from the web service and shows how much of the order is
' booked. Choosing a real strategy, or pressing Enter in the code box, runs Search. Search asks
' the service for candidate rows, loads them into the materiales table and mirrors them into the
' list view, keeping each row's LpnItemId in the item's Tag. Selecting a row proposes a quantity,
' and Enter in the quantity box sends the reservation, adds it to the order row's booked quantity
' and redraws the percentage.
Imports System.Data.SqlServerCe
Imports DalvoDex.Utilities
Imports DalvoDex._Definitions
Imports DalvoDex.Transfer.DataTypes
Imports DalvoDex.BrireRa

Public Class BookingOrderFrm
    'Proceso Picking Masivo

    'Declaraciones Servicio Web
    Dim DalvodexAMService As New DalvoDex.BrireRa.DalvodexAMService
    Dim Item As BrireRa.VmtItemsVo4SDO
    Dim Skip As Int32
    ''' <summary>
    ''' Page size, sent as fetchSize for the strategy lookup and as the take count to the LPN
    ''' search.
    ''' </summary>
    Dim Take As Int32 = 500
    ''' <summary>
    ''' Row count taken from the first element of the search result; zero makes Search show the
    ''' no-data message instead of building the list.
    ''' </summary>
    Dim EstimateRowCount As Int64

    Dim strUbicacion As String = String.Empty
    Dim strMuelleEntrada As String = String.Empty
    Dim strMuelleSalida As String = String.Empty
    Dim strId As String = String.Empty
    Dim strOrdenamiento As String = ""
    Dim CurrentIndex As Int32
    Dim boolOrdenamiento As Boolean = False
    Dim numColumna As Integer = 0
    Dim strLoactionType As String = String.Empty
    Dim lnLocationId As Long = Nothing
    Dim strNombreColumna As String = ""
    ''' <summary>
    ''' Order line shown by the form; its oolQtyField and oolQtyBookedField drive the percentage,
    ''' and a successful reservation writes the new booked quantity back into this same row object.
    ''' </summary>
    Dim _RowOrder As DataRow = Nothing
    ''' <summary>
    ''' Form to return to; BackForm_Action casts it to BookingOrderDetailFrm, so passing any other
    ''' form type makes the back action throw.
    ''' </summary>
    Dim _FrmPadre As System.Windows.Forms.Form = Nothing
    ''' <summary>
    ''' Pixels per character for column widths; Search sets it to 10 before computing any width.
    ''' </summary>
    Dim numUnidadBase As Integer = 7 'Esta propiedad define el tamaño promedio de cada caracter presentado en el listview

    ''' <summary>
    ''' Percent shown when booked equals ordered, which skips the division in that case.
    ''' </summary>
    Dim numPercentTotal As Decimal = 100

    ''' <summary>
    ''' Maps each raw header text from the search result to its column index in materiales; the
    ''' index is used as a sub-item index, which lines up only while LpnItemId is the first column,
    ''' because sub-item 0 is the item's own empty text and LpnItemId gets no sub-item.
    ''' </summary>
    Private LVIColumnNames As System.Collections.Hashtable

    ''' <summary>
    ''' SetResources must follow InitializeComponent because it writes to the title label and menu
    ''' item that call creates.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        'Proceso Picking Masivo
        'Se prepara los recursos con el lenguaje que tenga configurado el handheld
        SetResources()
    End Sub


    Private Sub BookingOrderFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Proceso Picking Masivo
        Try
            ' A new service instance replaces the one made by the field initializer, and Skip = 1
            ' is what the fetch logic treats as the first page.
            bsResultado.DataSource = dsConsulta
            DalvodexAMService = New DalvoDex.BrireRa.DalvodexAMService()
            Skip = 1
            EstimateRowCount = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub SetResources()
        'Proceso Picking Masivo
        'Titulo en la forma
        Me.Text = My.Resources.MobileLang.AppName
        'Titulo de la pantalla
        LblTitle.Text = My.Resources.MobileLang.BookingTitleLbl1

        '-----------------------------------------------------------
        MIBackForm.Text = My.Resources.MobileLang.AppBackFormBtn
    End Sub

    ''' <summary>
    ''' Every later step reads _RowOrder, so this must run before the user can search or book; it
    ''' resets the list, labels, code box and strategy combo for the given order line.
    ''' </summary>
    Public Sub Initialize(ByVal RowOrder As System.Data.DataRow, ByRef FrmPadre As System.Windows.Forms.Form, Optional ByVal boolAtras As Boolean = False)
        'Proceso Picking Masivo
        'Procedimiento para iniciar la forma

        _RowOrder = RowOrder
        _FrmPadre = FrmPadre

        dsConsulta.recepciontareas.Clear()

        LblCurrentUser.Text = ctx.TscUser.UsrName
        ApplyRole()
        SetGrid()
        'Limpiamos el texto
        txtCodigo.Text = String.Empty
        strOrdenamiento = ""

        lblSku.Text = _RowOrder("maiSkuField").ToString.Trim
        lblDescription.Text = _RowOrder("maiDescriptionField").ToString.Trim


        Dim FindControl1 As BrireRa.FindControl
        Dim FindCriteria1 As BrireRa.FindCriteria

        ' Populate estrategias
        FindCriteria1 = New BrireRa.FindCriteria
        FindCriteria1.fetchSize = Take
        ' Skip of 1 (set in Load) or 0 (the field default) both give fetchStart 0; any other value
        ' would be used directly as the start offset.
        If Skip = 1 Then
            FindCriteria1.fetchStart = 0
        Else
            FindCriteria1.fetchStart = Skip
        End If
        FindControl1 = New BrireRa.FindControl
        FindControl1.retrieveAllTranslations = False
        Dim aVL() As BrireRa.TobStrategiesVLSDO

        aVL = DalvodexAMService.findTobStrategiesVLCriteria(FindCriteria1, ctx.TmtOwner.OwnId, ctx.TmtDepot.DptId, FindControl1)

        If Not aVL Is Nothing Then
            Dim dt As New DataTable("valores")
            dt.Columns.Add("codigo", Type.GetType("System.String"))
            dt.Columns.Add("descripcion", Type.GetType("System.String"))
            dt.Columns.Add("default", Type.GetType("System.String"))
            ' Placeholder at index 0 with code "0"; cmbStrategy_SelectedIndexChanged treats index
            ' 0 as no strategy and clears the list instead of searching.
            dt.Rows.Add("0", "-")
            For Each VL As BrireRa.TobStrategiesVLSDO In aVL
                dt.Rows.Add(VL.StrId, VL.StrName, VL.StrDefault)
            Next
            cmbStrategy.ValueMember = "codigo"
            cmbStrategy.DisplayMember = "descripcion"
            cmbStrategy.DataSource = dt

            Dim datarows() As DataRow
            ' Only the first strategy with StrDefault = 'Y' is preselected; setting SelectedValue
            ' moves the combo off the placeholder, which raises SelectedIndexChanged and so runs
            ' Search at once.
            datarows = dt.Select("default = 'Y'", "")
            If datarows.Length > 0 Then
                cmbStrategy.SelectedValue = datarows(0)("codigo").ToString
            End If
        End If

        ' Initialize percent
        InitPercent()

        ' Inicializar control
        txtBooking.ReadOnly = True

        ' Dar foco a código
        txtCodigo.Focus()

    End Sub


    Private Sub InitPercent()
        Try
            Dim decPercent As Decimal = 0
            Dim decBookedOrder As Decimal = 0
            Dim decSupplyOrder As Decimal = 0
            ' decBookedOrder holds the ordered quantity and decSupplyOrder the booked one; e.g.
            ' ordered 120 and booked 30 give "30/120" and 30 / 120 * 100 = 25, shown as "25%".
            decBookedOrder = _RowOrder("oolQtyField")
            decSupplyOrder = _RowOrder("oolQtyBookedField")

            ' Equal quantities go straight to 100, which also covers both being 0; an ordered
            ' quantity of 0 with a non-zero booked one reaches the division, and that exception is
            ' rethrown to the caller.
            If decSupplyOrder = decBookedOrder Then
                decPercent = numPercentTotal
            Else
                ' Calculate percent
                decPercent = decSupplyOrder / decBookedOrder * 100
            End If

            lblCountOrder.Text = decSupplyOrder.ToString + "/" + decBookedOrder.ToString
            lblPorcent.Text = decPercent.ToString + "%"
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub ApplyRole()
        'Proceso Picking Masivo
        'Este Proceso de momento no requiere Roles de Seguridad
    End Sub

    ''' <summary>
    ''' Reuses the existing parent instance: it is shown, re-enabled and reinitialized from its own
    ''' RowOrder and FormParent so its display reflects bookings made here.
    ''' </summary>
    Private Sub BackForm_Action()
        'Proceso que maneja el evento de regreso a la forma de detalle de OT
        _FrmPadre.Enabled = False
        _FrmPadre.Show()
        _FrmPadre.Enabled = True
        DirectCast(_FrmPadre, BookingOrderDetailFrm).Initialize(DirectCast(_FrmPadre, BookingOrderDetailFrm).RowOrder, DirectCast(_FrmPadre, BookingOrderDetailFrm).FormParent)
        _FrmPadre.BringToFront()
    End Sub

    ''' <summary>
    ''' Expects the service to return a string array: element 0 is the row count, element 1 the
    ''' pipe-separated header names, and every later element one pipe-separated data row in header
    ''' order. The data table and the list view are rebuilt from scratch on each call.
    ''' </summary>
    Private Sub Search()
        'Proceso Picking Masivo
        Dim FindControl1 As BrireRa.FindControl
        Dim FindCriteria1 As BrireRa.FindCriteria
        Dim strSplitChar As String = "|"
        Dim iColIndex As Int32 = 0
        Dim aValores() As String = Nothing
        Dim aDatos() As String = Nothing
        Dim bContext As Boolean = False

        Try
            Cursor.Current = Cursors.WaitCursor
            txtBooking.Text = String.Empty

            ' Init percent
            Dim decPercent As Decimal = Nothing

            strUbicacion = "N"
            strMuelleEntrada = "N"
            strMuelleSalida = "N"
            Dim rowMateriales As ConsultaDataSet.materialesRow = Nothing
            Dim strDataSplitChar As String = "|"
            Dim iColumnas As Integer = 0

            FindCriteria1 = New BrireRa.FindCriteria
            FindCriteria1.fetchSize = Take

            If Skip = 1 Then
                FindCriteria1.fetchStart = 0
            Else
                FindCriteria1.fetchStart = Skip
            End If

            FindControl1 = New BrireRa.FindControl
            FindControl1.retrieveAllTranslations = False

            dsConsulta.recepciontareas.Clear()
            aDatos = Nothing
            EstimateRowCount = 0
            ' Filters by owner, depot, selected strategy (the placeholder gives 0), the order
            ' line's SKU and the scanned code, sorted by "1 DESC", with Skip and Take as paging.
            aDatos = DalvodexAMService.findLpnsByStrategyVOCriteria(ctx.TmtOwner.OwnId, ctx.TmtDepot.DptId, CLng(cmbStrategy.SelectedValue.ToString), _RowOrder("maiSkuField").ToString, txtCodigo.Text, "1 DESC", Skip, Take)

            Dim rowrecepciontareas As ConsultaDataSet.materialesRow = Nothing
            Dim bSerialComp As Boolean = False


            If Not aDatos Is Nothing Then

                If aDatos.Length > 0 Then
                    ' Clears the materiales columns too, so the table schema comes entirely from
                    ' this response's header line.
                    SetGrid()
                End If

                'inserta las columnas y registros
                For i As Integer = 0 To aDatos.Length - 1
                    Select Case i
                        Case 0
                            EstimateRowCount = Int32.Parse(aDatos(i))
                        Case 1
                            For Each strSingleData As String In aDatos(i).Split(strDataSplitChar)
                                ' Headers become column names by dropping spaces and turning "/"
                                ' and "-" into "_", e.g. "Unid/Caja" becomes "Unid_Caja"; two
                                ' headers that normalise alike share one column.
                                strNombreColumna = strSingleData.Replace(" ", "").Replace("/", "_").Replace("-", "_")
                                If Not dsConsulta.materiales.Columns.Contains(strNombreColumna) Then
                                    dsConsulta.materiales.Columns.Add(strNombreColumna, System.Type.GetType("System.String"))
                                End If
                            Next
                        Case Else
                            iColIndex = 0
                            rowrecepciontareas = dsConsulta.materiales.NewmaterialesRow
                            For Each Col As String In aDatos(i).Split(strDataSplitChar)
                                ' Fields are assigned by position, so a row with more fields than
                                ' columns throws, and the catch below ends the whole search with a
                                ' message.
                                rowrecepciontareas(iColIndex) = Col
                                iColIndex = iColIndex + 1
                            Next
                            dsConsulta.materiales.AddmaterialesRow(rowrecepciontareas)
                    End Select
                Next
            End If

            If EstimateRowCount > 0 Then
                'Inserta columnas de control en la parte superior de la grilla 
                lvItems.Columns.Clear()
                lvItems.Items.Clear()


                ' This zero-width first column shows the item's own text, which stays empty, so
                ' data starts at sub-item 1.
                lvItems.Columns.Add("X", 0, HorizontalAlignment.Center)
                Dim numColumnWidth As Integer = 0
                LVIColumnNames = New System.Collections.Hashtable

                If Not aDatos Is Nothing Then
                    For iCol As Integer = 0 To aDatos(1).Split(strDataSplitChar).Length - 1

                        ' Width is characters times 10 pixels. The normalised name length is
                        ' compared with the length of the value the "max" aggregate returns, which
                        ' on a string column is the lexically greatest value rather than
                        ' necessarily the longest. The raw header length or that value's length
                        ' then sets the width; e.g. header "Unidades" (8) with greatest value "25"
                        ' gives 80. "No." is fixed at 34.
                        Dim strColumn As String = aDatos(1).Split(strDataSplitChar)(iCol)
                        strNombreColumna = strColumn.Replace(" ", "").Replace("/", "_").Replace("-", "_")

                        'Se hace la modificación para ajustar el tamaño de las columnas al contenido
                        If Not strColumn = "No." Then
                            numUnidadBase = 10
                            Dim strNumCaracDato As Integer = dsConsulta.materiales.Compute("max(" & strNombreColumna & ")", "").ToString.Length
                            Dim strNumCaracNombreColumna As Integer = strNombreColumna.Length

                            If CInt(strNumCaracDato.ToString) < CInt(strNumCaracNombreColumna.ToString) Then

                                Dim strNumCaracTotal As Integer = strColumn.Length

                                numColumnWidth = CInt(strNumCaracTotal.ToString) * numUnidadBase
                            Else
                                Dim strNumCaracTotal As Integer = dsConsulta.materiales.Compute("max(" & strNombreColumna & ")", "").ToString.Length

                                numColumnWidth = CInt(strNumCaracTotal.ToString) * numUnidadBase
                            End If

                        Else
                            numColumnWidth = 34
                        End If
                        ' The pixel width is stored on column iCol, which matches header position
                        ' iCol while no two headers normalise to the same name.
                        dsConsulta.materiales.Columns(iCol).MaxLength = numColumnWidth
                        ' LpnItemId gets neither a visible column nor a hashtable entry; its value
                        ' travels in each item's Tag. Hashtable.Add throws if a header repeats.
                        If Not strColumn = "LpnItemId" Then
                            LVIColumnNames.Add(strColumn, iCol)
                            lvItems.Columns.Add(dsConsulta.materiales.Columns(iCol).ColumnName, numColumnWidth, HorizontalAlignment.Left)
                        End If
                    Next

                    Dim lvItem As New ListViewItem
                    Dim strLpnItemId As String = String.Empty

                    For iRow As Integer = 0 To dsConsulta.materiales.Rows.Count - 1
                        strLpnItemId = String.Empty
                        lvItem = New ListViewItem
                        For iColumn As Integer = 0 To dsConsulta.materiales.Columns.Count - 1
                            ' Columns are walked in table order and every column except LpnItemId
                            ' becomes the next sub-item, so visible columns follow header order.
                            If dsConsulta.materiales.Columns(iColumn).ColumnName.Trim = "LpnItemId" Then
                                strLpnItemId = dsConsulta.materiales.Rows(iRow).Item(iColumn).ToString

                            Else

                                lvItem.SubItems.Add(dsConsulta.materiales.Rows(iRow).Item(iColumn).ToString)
                            End If
                            If dsConsulta.materiales.Columns(iColumn).ColumnName.Trim = "Serial" Then
                                If Not String.IsNullOrEmpty(dsConsulta.materiales.Rows(iRow).Item(iColumn).ToString) Then
                                    bSerialComp = True
                                End If
                            End If
                        Next
                        ' Tag keeps the LpnItemId string that txtBooking_KeyUp converts with CLng
                        ' when booking.
                        lvItems.Items.Add(lvItem).Tag = strLpnItemId
                    Next

                    If lvItems.Items.Count > 0 Then
                        ' Selecting the first row raises lvItems_SelectedIndexChanged, which
                        ' pre-fills the quantity box.
                        lvItems.Items(0).Selected = True

                        ' Calcular porcentaje
                        InitPercent()
                    End If
                End If
            Else
                lvItems.Columns.Clear()
                lvItems.Items.Clear()
                MessageBox.Show("No se encontro información para el item seleccionado")
            End If

            ' Quantity entry is enabled only when there is at least one row to book against.
            If lvItems.Items.Count = 0 Then
                ' Inicializar control
                txtBooking.ReadOnly = True
            Else
                ' Inicializar control
                txtBooking.ReadOnly = False

                ' Dar foco a cantidad
                txtBooking.Focus()
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Returns "" for Nothing or empty input and the input otherwise; IIf evaluates both branches,
    ''' and neither has side effects here.
    ''' </summary>
    Private Function SetValores(ByVal strCampo As String) As String
        'Proceso Picking Masivo
        'Esta funciòn es utilizaba en el proceso tradicional
        Return IIf(String.IsNullOrEmpty(strCampo), "", strCampo)
    End Function

    Private Sub ClearItem()
        txtCodigo.Text = String.Empty
    End Sub

    Private Sub Restaurar()
        'Proceso Reportes Mejoras
        'Esta función borra los filtros de ordenamiento

        Try
            ' Clears the sort text, which Initialize also resets.
            strOrdenamiento = String.Empty
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

#Region "EventosForma"

    Private Sub MIBackForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MIBackForm.Click
        'Proceso Picking Masivo
        'Cuando presiona "atras" en el menú de opciones directamete regresa a la pantalla de detalle de OTs
        BackForm_Action()
    End Sub

    Private Sub btnBorrarCodigo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBorrarCodigo.Click
        'Proceso Picking Masivo
        'Cuando presiona el botón para borrar la busqueda 

        Try
            ClearItem()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub txtCodigo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyUp
        'Caso de Uso Picking Masivo
        'Búsqueda del la tarea
        Try
            If e.KeyCode = Keys.Enter Then
                Search()
                ' Search reads txtCodigo.Text, so the box is cleared only after the call, ready
                ' for the next scan.
                txtCodigo.Text = String.Empty
            End If
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    Private Sub SetGrid()
        'Proceso Picking Masivo
        'Limpia las columnas y los datos en la grilla

        dsConsulta.materiales.Columns.Clear()
        dsConsulta.materiales.Rows.Clear()
        lvItems.Items.Clear()
    End Sub

    Private Sub cmbStrategy_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbStrategy.SelectedIndexChanged
        Try
            ' Index 0 is the "-" placeholder; this branch clears recepciontareas and the list but
            ' leaves materiales and LVIColumnNames from the last search in place.
            If cmbStrategy.SelectedIndex > 0 Then
                Search()
            Else
                dsConsulta.recepciontareas.Clear()
                lvItems.Columns.Clear()
                lvItems.Items.Clear()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub lvItems_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvItems.SelectedIndexChanged
        Try
            txtBooking.Text = String.Empty
            If lvItems.SelectedIndices.Count > 0 Then
                ' Proposes the existing reservation if it is non-zero, else 1 for a serialized
                ' unit, else all listed units; e.g. Reserva "0", Serial "" and Unidades "12"
                ' propose "12". The text converts to Decimal implicitly, so a non-numeric Reserva
                ' throws and is reported by the catch.
                Dim decReserved As Decimal = lvItems.Items(lvItems.SelectedIndices(0)).SubItems(LVIColumnNames("Reserva")).Text.Trim
                If decReserved = 0 Then
                    If Not String.IsNullOrEmpty(lvItems.Items(lvItems.SelectedIndices(0)).SubItems(LVIColumnNames("Serial")).Text.Trim) Then
                        txtBooking.Text = "1"
                    Else
                        txtBooking.Text = lvItems.Items(lvItems.SelectedIndices(0)).SubItems(LVIColumnNames("Unidades")).Text.Trim
                    End If
                Else
                    txtBooking.Text = decReserved.ToString
                End If
                txtBooking.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' On Enter, sends the reservation, writes the entered quantity into sub-item 6 (a fixed
    ''' position, independent of LVIColumnNames), then adds it to the booked quantity; e.g. booked
    ''' 30 of 120 plus 10 becomes 40, shown as "40/120" and about 33.33%. Booking the same row again
    ''' adds again.
    ''' </summary>
    Private Sub txtBooking_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBooking.KeyUp
        Try
            If e.KeyCode = Keys.Enter Then

                ' Validar reserva
                If String.IsNullOrEmpty(txtBooking.Text) Then
                    MessageBox.Show("Ingrese la cantidad a reservar", My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                Else
                    ' The service call runs before any local update, so if it throws, the grid,
                    ' the booked quantity and the percentage stay unchanged; having no selected
                    ' row also throws at SelectedIndices(0), and both cases are reported by the
                    ' catch.
                    If lvItems.Items.Count > 0 Then

                        ' Cursor espera
                        Cursor.Current = Cursors.WaitCursor

                        ' Hacer reserva
                        DalvodexAMService.createOrderBooking(CLng(_RowOrder("OolIdfield")), CLng(0), CLng(lvItems.Items(lvItems.SelectedIndices(0)).Tag.ToString), CLng(cmbStrategy.SelectedValue.ToString), CDbl(txtBooking.Text), ctx.TscUser.UsrName)

                        ' Actualizar grilla
                        lvItems.Items(lvItems.SelectedIndices(0)).SubItems(6).Text = txtBooking.Text

                        ' Actualizar cantidad reservada
                        _RowOrder("oolQtyBookedField") = _RowOrder("oolQtyBookedField") + CDec(txtBooking.Text)

                        ' Calcular porcentaje
                        InitPercent()

                        MessageBox.Show("Reserva guardada con exito", My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)

                        ' Dar foco a código
                        txtCodigo.Focus()
                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            ' Cursor default
            Cursor.Current = Cursors.Default
        End Try
    End Sub
#End Region

End Class
