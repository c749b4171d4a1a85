' Shows a paged list of outbound orders for the current owner and depot, filtered by the code
' typed in txtCodigo, and opens a chosen order in the detail form. Search is the only path to the
' service: it builds fetch criteria from Skip and Take, refills dsConsulta.OutboundOrders, and
' updates EstimateRowCount, the range label and the Next button. The paging handlers move Skip by
' Take and call Search again. Initialize resets the screen, and the back menu item clears it
' without querying before returning to the functions menu. DalvodexAMService is created in Load,
' so Search relies on Load having run.
Imports System.Data.SqlTypes
Imports System.Data.SqlServerCe
Imports System.ComponentModel

Public Class BookingQueryOrderFrm

#Region "Declaraciones"

    Private DalvodexAMService As BrireRa.DalvodexAMService
    Private Item As BrireRa.VmtItemsVo4SDO
    ''' <summary>
    ''' The 1-based row number of the first row on the current page. The paging handlers move it in
    ''' steps of Take, and Search turns it into the service's fetchStart.
    ''' </summary>
    Private Skip As Int32
    ''' <summary>
    ''' The page size, sent as fetchSize and used in every paging bound.
    ''' </summary>
    Private Take As Int32 = 100
    ''' <summary>
    ''' Search sets this to the number of rows through the end of the loaded page. It stays 0 when
    ''' the service returns Nothing.
    ''' </summary>
    Private EstimateRowCount As Int64
    Private strUbicacion As String = String.Empty
    Private strMuelleEntrada As String = String.Empty
    Private strMuelleSalida As String = String.Empty
    Private strId As String = String.Empty
    ''' <summary>
    ''' A comma-separated list of "column ASC" or "column DESC" entries built by the ordering
    ''' handlers. Initialize and Restaurar empty it.
    ''' </summary>
    Private strOrdenamiento As String = ""
    Private boolOrdenamiento As Boolean = False
    Private numColumna As Integer = 0
    Private strLoactionType As String = String.Empty
    Private lnLocationId As Long = 0
    Private strNombreColumna As String = ""

#End Region

    ''' <summary>
    ''' SetResources runs here, before Load, so the captions come from the language resources as
    ''' soon as the form is built.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        SetResources()
    End Sub

    ''' <summary>
    ''' Binding bsResultado to dsConsulta here lets AbrirPedido read the selected row through
    ''' bsResultado.Current. Both nav buttons start disabled: Search enables Next, and the paging
    ''' handlers update Previous.
    ''' </summary>
    Private Sub BookingQueryOrderFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.bsResultado.DataSource = Me.dsConsulta
            'Servicio
            DalvodexAMService = New BrireRa.DalvodexAMService()
            'Paginacion
            Skip = 1
            'Paginacion
            EstimateRowCount = 0
            Me.BtnPreviousRange.Enabled = False
            Me.BtnNextRange.Enabled = False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub SetResources()

        Me.Text = My.Resources.MobileLang.AppName
        Me.LblTitle.Text = My.Resources.MobileLang.BookingTitleLbl1
        Me.MIBackForm.Text = My.Resources.MobileLang.AppBackFormBtn

    End Sub

#Region "Metodos Privados"

    ''' <summary>
    ''' With boolAtras True everything is cleared without calling the service, which is what
    ''' MIBackForm uses when leaving. Skip is not reset here, so the next Search loads the page Skip
    ''' currently points at.
    ''' </summary>
    Public Sub Initialize(Optional ByVal boolAtras As Boolean = False)
        Me.dsConsulta.OutboundOrders.Clear()
        Me.LblCurrentUser.Text = _Definitions.ctx.TscUser.UsrName
        ApplyRole()
        SetGrid()
        Me.txtCodigo.Text = String.Empty
        Me.lblEstado.Text = String.Empty
        Me.LblRange.Text = "0 - 0 de 0"
        strOrdenamiento = ""
        Me.lblOrdenamiento.Text = "Por Defecto"
        Me.txtCodigo.Focus()
        If Not boolAtras Then
            Search()
        End If
    End Sub

    Public Sub ApplyRole()
    End Sub

    ''' <summary>
    ''' Hides rather than closes, so this form and its list can be shown again as they were.
    ''' </summary>
    Private Sub BackForm_Action()
        _Definitions._FuntionsMenuFrm.Show()
        _Definitions._FuntionsMenuFrm.BringToFront()
        Me.Hide()
    End Sub

    Private Sub ClearItem()
        Me.txtCodigo.Text = String.Empty
        Me.lblEstado.Text = String.Empty
    End Sub

    ''' <summary>
    ''' Clears the ordering text and re-queries the current page. The Finally restores the cursor
    ''' even when Search throws outside its own handler.
    ''' </summary>
    Private Sub Restaurar()
        Try
            strOrdenamiento = String.Empty

            Me.Search()

        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
            System.Windows.Forms.MessageBox.Show(ex.Message)
        Finally
            System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
        End Try
    End Sub

    Private Sub BtnRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnRefresh.Click
        ' An empty code box leaves the list as it is. Otherwise the current page is reloaded with
        ' ordering cleared.
        If Not String.IsNullOrEmpty(txtCodigo.Text) Then
            Restaurar()
        End If
    End Sub

#End Region

    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As EventArgs) Handles contextMenu1.Popup
        Try
            If dsConsulta.materiales.Rows.Count > 0 Then

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, _
               My.Resources.MobileLang.AppMsgBoxErrorTitle, _
               MessageBoxButtons.OK, MessageBoxIcon.Exclamation, _
               MessageBoxDefaultButton.Button1)
        End Try
    End Sub

#Region "Metodos de Navecacion"

    ''' <summary>
    ''' Goes back to the first page before Restaurar runs the query.
    ''' </summary>
    Private Sub btnRestaurar_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Skip = 1
        Me.Restaurar()
    End Sub

    Private Sub BtnPreviousRange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreviousRange.Click
        Try
            ' For example, Skip 101 with Take 100 goes back to 1. At Skip 1 the test fails and no
            ' query runs.
            If Me.Skip - Me.Take >= 1 Then
                Me.Skip = Me.Skip - Me.Take
                Me.Search()
            End If
            ' Re-evaluated after the move. Back on Skip 1 the test is 1 - 100 >= 1, so Previous
            ' turns off.
            Me.BtnPreviousRange.Enabled = (Me.Skip - Me.Take >= 1)
            Me.BtnNextRange.Enabled = (Me.Skip + Me.Take - 1 <= Me.EstimateRowCount)
        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
            System.Windows.Forms.MessageBox.Show(ex.Message)
        Finally
            System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
        End Try
    End Sub

    Private Sub BtnNextRange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNextRange.Click
        Try
            ' Moving forward needs the last search to have filled its whole page.
            If Me.Skip + Me.Take - 1 <= Me.EstimateRowCount Then
                ' For example, Skip 1 and a full page of 100 rows give EstimateRowCount 100. Then
                ' 1 + 99 <= 100 holds, and Skip becomes 101.
                Me.Skip = Me.Skip + Me.Take
                Me.Search()
            End If
            Me.BtnPreviousRange.Enabled = (Me.Skip - Me.Take >= 1)
            ' With Skip 101 and a second page of 40 rows, EstimateRowCount is 140. Then 200 <= 140
            ' fails, so Next is disabled.
            Me.BtnNextRange.Enabled = (Me.Skip + Me.Take - 1 <= Me.EstimateRowCount)
        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
            System.Windows.Forms.MessageBox.Show(ex.Message)
        Finally
            System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
        End Try
    End Sub

    Private Sub btnOrdenAscendente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' The column is taken from the grid's current cell.
            numColumna = Me.dtgResultado.CurrentCell.ColumnNumber
            ' A column is appended only when its number is not already in the current text.
            If Not Util.ColumnaOrdenada(strOrdenamiento, numColumna) Or String.IsNullOrEmpty(strOrdenamiento) Then
                ' A comma is added only when the text already holds a column.
                If Not String.IsNullOrEmpty(strOrdenamiento) Then strOrdenamiento += ","
                ' Starting from empty, ascending on column 2 gives "2 ASC". A later descending
                ' click on column 4 gives "2 ASC,4 DESC".
                strOrdenamiento = strOrdenamiento & CStr(numColumna) & " ASC"
            End If
            ' Search runs even when no entry was appended.
            Me.Search()
        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
            System.Windows.Forms.MessageBox.Show(ex.Message)
        Finally
            System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
        End Try
    End Sub

    Private Sub btnOrdenDescendente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            numColumna = Me.dtgResultado.CurrentCell.ColumnNumber
            ' VB's Or evaluates both sides, so Util.ColumnaOrdenada is called even when the text
            ' is empty, and the empty check then forces the append. Same rule as the ascending
            ' handler, with DESC.
            If Not Util.ColumnaOrdenada(strOrdenamiento, numColumna) Or String.IsNullOrEmpty(strOrdenamiento) Then
                If Not String.IsNullOrEmpty(strOrdenamiento) Then strOrdenamiento += ","
                strOrdenamiento = strOrdenamiento & CStr(numColumna) & " DESC"
            End If
            Me.Search()
        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
            System.Windows.Forms.MessageBox.Show(ex.Message)
        Finally
            System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
        End Try
    End Sub

#End Region

#Region "Buscar"

    ''' <summary>
    ''' Runs the query for the page at Skip and rebuilds the grid. The inner Catch reports service
    ''' or conversion errors in a message box, so callers never receive them. The outer Finally
    ''' restores the cursor on every path.
    ''' </summary>
    Private Sub Search()
        Try
            Try
                Cursor.Current = Windows.Forms.Cursors.WaitCursor
                ' When the service returns Nothing, this 0 reaches the Next test below. There Skip
                ' + Take - 1 is at least 100, so Next turns off.
                EstimateRowCount = 0
                strUbicacion = "N"
                strMuelleEntrada = "N"
                strMuelleSalida = "N"
                Dim RowMateriales As ConsultaDataSet.materialesRow = Nothing
                Dim strSeparador As String = "|"
                Dim intcount As Integer = 0
                Dim Strs() As String = Nothing
                Dim FindControlResultOutbound As BrireRa.FindControl
                'Buscar
                Dim FindCriteriaResultOutbound As BrireRa.FindCriteria
                FindCriteriaResultOutbound = New BrireRa.FindCriteria
                FindCriteriaResultOutbound.fetchSize = Me.Take
                ' Skip counts rows from 1, so the first page maps to offset 0; any other Skip is
                ' passed less one, e.g. Skip 101 sends fetchStart 100.
                If Skip = 1 Then
                    FindCriteriaResultOutbound.fetchStart = 0
                Else
                    FindCriteriaResultOutbound.fetchStart = Skip - 1
                End If
                'Generar consulta
                FindControlResultOutbound = New BrireRa.FindControl()
                FindControlResultOutbound.retrieveAllTranslations = False
                'Consultar
                Me.dsConsulta.OutboundOrders.Clear()
                ' Filters by the owner and depot ids held in _Definitions.ctx and by the text in
                ' txtCodigo.
                Dim vobOutbs() As BrireRa.VobOutboundOrdersVo1SDO = DalvodexAMService.findVobOutboundOrdersVo1Criteria(FindCriteriaResultOutbound, _Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, txtCodigo.Text.ToString, FindControlResultOutbound)

                Dim decCajas As Decimal = 0

                If Not vobOutbs Is Nothing Then
                    For Each outbound As BrireRa.VobOutboundOrdersVo1SDO In vobOutbs

                        ' Reset for each order, so a row whose OboQtyCs is Nothing gets 0 instead
                        ' of the previous row's value.
                        decCajas = 0

                        If Not outbound.OboQtyCs Is Nothing Then
                            decCajas = CDec(outbound.OboQtyCs)
                        End If

                        ' CInt, CDate and CDec convert the service values, and each Specified flag
                        ' is stored next to its value. A failed conversion jumps to the inner
                        ' Catch, and the rows added so far stay in the grid.
                        Me.dsConsulta.OutboundOrders.AddOutboundOrdersRow(CInt(outbound.OboId), _
                                                                          outbound.OboIdSpecified, _
                                                                          outbound.OboOrder, _
                                                                          CDate(outbound.OboOrderDate), _
                                                                          outbound.OboOrderDateSpecified, _
                                                                          outbound.StrName, _
                                                                          outbound.CitName, _
                                                                          outbound.OosDescription, _
                                                                          CDec(outbound.OboQty), _
                                                                          outbound.OboQtySpecified, _
                                                                          decCajas, _
                                                                          outbound.OboQtyCsSpecified, _
                                                                          CInt(outbound.OboLines), _
                                                                          outbound.OboLinesSpecified)
                    Next
                    ' EstimateRowCount counts the rows up to the end of this page, not a total
                    ' from the service. With Skip 1 and 100 rows the label reads "1 al 100
                    ' de 100".
                    EstimateRowCount = Me.Skip - 1 + Me.dsConsulta.OutboundOrders.Count
                    If Me.Skip = 1 Then
                        ' With 37 rows, Math.Min(100, 37) gives "1 al 37 de 37".
                        Me.LblRange.Text = String.Format("{0} al {1} de {2}", Skip, Math.Min(Take, EstimateRowCount), EstimateRowCount)
                    Else
                        ' With Skip 101 and 40 rows, EstimateRowCount is 140 and the label reads
                        ' "101 al 140 de 140".
                        Me.LblRange.Text = String.Format("{0} al {1} de {2}", Skip, Math.Min(Skip + Take - 1, EstimateRowCount), EstimateRowCount)
                    End If
                End If

                ' Selecting row 0 and focusing the grid matter for AbrirPedido, which opens an
                ' order only while dtgResultado contains the focus.
                If Me.dsConsulta.OutboundOrders.Count > 0 Then
                    Me.dtgResultado.Select(0)
                    Me.dtgResultado.Focus()
                    Me.bsResultado.ResetCurrentItem()
                    Me.bsResultado.ResetItem(0)
                End If
                ' Only Next is set here. Previous keeps whatever the paging handlers last set.
                Me.BtnNextRange.Enabled = (Me.Skip + Me.Take - 1 <= Me.EstimateRowCount)
            Catch ex As Exception
                Cursor.Current = Windows.Forms.Cursors.Default
                MessageBox.Show(ex.Message)
            End Try
        Finally
            Cursor.Current = Windows.Forms.Cursors.Default
        End Try
    End Sub

    Private Function SetValores(ByVal strCampo As String) As String
        ' Nothing and "" both come back as "", and any other text comes back unchanged. IIf
        ' returns Object, which is converted back to String.
        Return IIf((String.IsNullOrEmpty(strCampo)), "", strCampo)
    End Function

    ''' <summary>
    ''' Empties the columns and rows of the materiales table. It does not touch OutboundOrders,
    ''' which Initialize clears itself.
    ''' </summary>
    Private Sub SetGrid()
        Me.dsConsulta.materiales.Columns.Clear()
        Me.dsConsulta.materiales.Rows.Clear()
    End Sub


#End Region

    Private Sub MIBackForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MIBackForm.Click
        'Limpiar formulario de manera controlada
        Me.Initialize(True)
        BackForm_Action()
    End Sub

    Private Sub MCAbrir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            AbrirPedido()
        Catch ex As Exception
            MessageBox.Show(ex.Message, _
               My.Resources.MobileLang.AppMsgBoxErrorTitle, _
               MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Handles both the menu item and the context-menu item. Errors from AbrirPedido, including the
    ''' ones it rethrows, end up in this message box.
    ''' </summary>
    Private Sub MitAbrir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MitAbrir.Click, MCAbrir.Click
        Try
            AbrirPedido()
        Catch ex As Exception
            MessageBox.Show(ex.Message, _
               My.Resources.MobileLang.AppMsgBoxErrorTitle, _
               MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Holds the last row passed to the detail form and keeps it between calls.
    ''' </summary>
    Private RowOrder As System.Data.DataRow = Nothing

    Private Sub AbrirPedido()
        Try
            Cursor.Current = Windows.Forms.Cursors.WaitCursor

            ' The grid must have the focus, which Search gives it after a non-empty load. With the
            ' focus elsewhere, only the alert appears.
            If Me.dtgResultado.ContainsFocus Then
                ' bsResultado.Current is the DataRowView of the grid's current row, and its Row is
                ' cast to the typed OutboundOrdersRow.
                RowOrder = CType(CType(bsResultado.Current, System.Data.DataRowView).Row, DalvoDex.ConsultaDataSet.OutboundOrdersRow)

                If Not RowOrder Is Nothing Then
                    ' The detail form is created once and kept in _Definitions. Each time an order
                    ' is opened, it is reinitialized with the chosen row and this form.
                    If _Definitions._BookingOrderDetailFrm Is Nothing Then
                        _Definitions._BookingOrderDetailFrm = New BookingOrderDetailFrm()
                    End If
                    _Definitions._BookingOrderDetailFrm.Initialize(RowOrder, Me)
                    _Definitions._BookingOrderDetailFrm.Show()
                    _Definitions._BookingOrderDetailFrm.BringToFront()
                Else
                    MessageBox.Show("Es necesario seleccionar un pedido", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                End If
            Else
                MessageBox.Show("Es necesario seleccionar un pedido", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If
        Catch ex As Exception
            ' Rethrown so the calling click handler shows the error. The Finally still resets the
            ' cursor first.
            Throw ex
        Finally
            Cursor.Current = Windows.Forms.Cursors.Default
        End Try
    End Sub

    Private Sub btnBorrarCodigo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBorrarCodigo.Click
        Try
            ClearItem()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub txtCodigo_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyUp
        Try
            ' Enter runs Search at the current Skip, not from page 1.
            If e.KeyCode = Keys.Enter Then Me.Search()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Sends the task id and the current user name to ServiceMobile. Failures are written to Debug
    ''' and shown, not rethrown.
    ''' </summary>
    Public Sub PauseTask(ByVal Task As BrireRa.VmtTasksVo1SDO)
        Try
            Cursor.Current = Windows.Forms.Cursors.WaitCursor
            _Definitions.ServiceMobile.TmtTasksPause(Task.TskId, _Definitions.ctx.TscUser.UsrName)
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
            MessageBox.Show(ex.Message, _
               My.Resources.MobileLang.AppMsgBoxErrorTitle, _
               MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            Cursor.Current = Windows.Forms.Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when the service call completes and False after reporting its error. In both
    ''' cases the Finally reruns Search before the value reaches the caller, so the list is
    ''' refreshed either way.
    ''' </summary>
    Public Function CompleteTask(ByVal Task As BrireRa.VmtTasksVo1SDO) As Boolean
        Try
            Cursor.Current = Windows.Forms.Cursors.WaitCursor
            _Definitions.ServiceMobile.TmtTasksComplete(Task.TskId, _Definitions.ctx.TscUser.UsrName)
            Return True
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
            MessageBox.Show(ex.Message, _
               My.Resources.MobileLang.AppMsgBoxErrorTitle, _
               MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            Return False
        Finally
            Search()
            Cursor.Current = Windows.Forms.Cursors.Default
        End Try
    End Function

#Region "Menu Contextual"
#End Region

    Private Sub MCDeleted_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MCDeleted.Click
        Try
            Cursor.Current = Windows.Forms.Cursors.WaitCursor

        Catch ex As Exception
            Debug.WriteLine(ex.Message)
            MessageBox.Show(ex.Message, _
               My.Resources.MobileLang.AppMsgBoxErrorTitle, _
               MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            ' The Finally reruns Search however the handler ends.
            Search()
            Cursor.Current = Windows.Forms.Cursors.Default
        End Try
    End Sub

End Class
