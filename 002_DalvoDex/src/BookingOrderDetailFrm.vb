' Shows the lines of one outbound order so that stock can be booked against them on a mobile form.
' Initialize receives the order row from the parent query form, fills the header labels and calls
' Search. Search loads the order lines from the service into the dsConsulta table bound to the
' grid and works out the booked percentage. The menu actions act on the grid's current row: one
' opens the booking form, one deletes a booking, one shows serial numbers, and afterwards Search
' reloads the grid. Leaving goes back through BackForm_Action, which expects the parent to be a
' BookingQueryOrderFrm.
Imports DalvoDex.BrireRa.DalvodexAMService
Public Class BookingOrderDetailFrm
    Private DalvodexAMService As New BrireRa.DalvodexAMService
    Private RegulatoryDao As New RegulatoryDao
    Private HPanels As New Collections.Hashtable
    Private CountPanel As Integer = 0
    Private numPosicionYDefecto As Integer = 21
    Private CodeLpn As String
    Private AttrubuteLists As New Collections.Hashtable
    Private ItemId As Long = 0
    Private InOrderId As Long = 0

    Private Const FetchStart As Integer = 0
    Private Const FetchSize As Integer = 5
    Private CurrentIndex As Integer
    Private Const Yes As String = "Y"
    Private Const No As String = "N"
    Private _FrmParent As Form = Nothing

    Dim SerialNumbers As List(Of String)
    Dim ItemLine() As String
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
    Dim numInboundQty As Decimal = 0
    Dim numAltQty As Decimal = 0
    Dim UomPackingEachValue As Decimal = 0
    Dim _RowOrder As DataRow = Nothing
    Dim _RowOrderLines As DataRow = Nothing
    Dim Skip As Integer
    ''' <summary>
    ''' Page size sent as fetchSize in Search, so at most 100 order lines are requested per call.
    ''' </summary>
    Dim Take As Integer = 100
    ''' <summary>
    ''' Booked quantity as a percentage of ordered quantity over all loaded lines, recalculated by
    ''' each Search; the exit handler asks for confirmation while it is below 100.
    ''' </summary>
    Dim numPercent As Decimal = New Decimal
    Dim EstimateRowCount As Long = 0
    Dim mBW As System.ComponentModel.BackgroundWorker
    Dim Lpn As DalvoDex.BrireRa.VinLpnsVo6SDO
    Dim LpnItems() As DalvoDex.BrireRa.VinLpnItemsVo4SDO
    Dim LpnItemsCount As Long
    Dim SkuValue As String
    Private Sub SetResources()
        Me.Text = My.Resources.MobileLang.AppName
        LblTitle.Text = My.Resources.MobileLang.InboundOrderFrmTitleLbl
    End Sub
    ''' <summary>
    ''' The resource texts and the background worker's handlers are set up once here, right after
    ''' the designer controls exist.
    ''' </summary>
    Public Sub New()

        Me.InitializeComponent()
        Call SetResources()
        Call InitBW()
    End Sub
    Public Property FormParent() As Form
        Get
            Return _FrmParent
        End Get
        Set(ByVal value As Form)
            _FrmParent = value
        End Set
    End Property

    Public ReadOnly Property RowOrder() As DataRow
        Get
            Return _RowOrder
        End Get

    End Property
    ''' <summary>
    ''' Must be called before the form is shown, because Search and every menu handler read
    ''' _RowOrder, which is only set here. FrmPadre becomes the form that BackForm_Action returns
    ''' to. Any failure is rethrown to the caller instead of being shown here.
    ''' </summary>
    Public Sub Initialize(ByVal RowOrder As DataRow, ByRef FrmPadre As Form)
        Try
            _RowOrder = RowOrder
            LblCurrentUser.Text = _Definitions.ctx.TscUser.UsrName
            ' The title shows the order's first column converted to Long, so that column must hold
            ' a number.
            LblTitle.Text = String.Format("{0} [{1}]", My.Resources.MobileLang.BookingOrderDetailTitleLbl, CType(_RowOrder(0), Long))
            _FrmParent = FrmPadre
            ' Quality states are loaded only once per session and kept in the shared _Definitions,
            ' so later forms reuse the same list.
            If _Definitions.qualityStates Is Nothing Then
                _Definitions.qualityStates = _Definitions.ServiceMobile.findVmtQualityStatesVo1Criteria(_Definitions.ctx.TmtOwner.OwnId)
            End If
            lblOboId.Text = _RowOrder.Item("oboIdField").ToString.Trim
            lblCitName.Text = _RowOrder.Item("citNameField").ToString.Trim
            lblOboLines.Text = _RowOrder.Item("oboLinesField").ToString.Trim
            lblOboOrder.Text = _RowOrder.Item("oboOrderField").ToString.Trim
            lblOboOrderDate.Text = CType(_RowOrder.Item("oboOrderDateField"), Date).ToString("dd/MM/yyyy").Trim
            lblOboQty.Text = _RowOrder.Item("oboQtyField").ToString.Trim
            lblOboQtyCs.Text = _RowOrder.Item("oboQtyCsField").ToString.Trim
            lblStrName.Text = _RowOrder.Item("strNameField").ToString.Trim
            lblCitName.Text = _RowOrder.Item("citNameField").ToString.Trim
            lblOosDescription.Text = _RowOrder.Item("oosDescriptionField").ToString.Trim
            Call Search()
        Catch ex As Exception
            Throw ex
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Reloads the grid from the service and refreshes the booked-quantity labels. Errors are shown
    ''' in a message box and not passed on, so callers such as the delete and detail handlers
    ''' continue normally after a failed reload.
    ''' </summary>
    Private Sub Search()
        Try
            Cursor.Current = Cursors.WaitCursor
            EstimateRowCount = 0
            Dim Message As String = "|"
            Dim FetchStart As Integer = 0
            Dim errorParameters() As String = Nothing
            Dim criteria As DalvoDex.BrireRa.FindCriteria = New DalvoDex.BrireRa.FindCriteria
            criteria.fetchSize = Take
            ' Skip values of 0 and 1 both start at the first record, and any other value is used
            ' as the offset. With Skip still at its default of 0, the first 100 lines are fetched.
            If Skip = 1 Then
                criteria.fetchStart = 0
            Else
                criteria.fetchStart = Skip
            End If
            Dim fcontrol As New DalvoDex.BrireRa.FindControl
            fcontrol.retrieveAllTranslations = False
            ' The table is cleared before the service call, so a failed call leaves the grid empty
            ' rather than showing the previous order's lines.
            dsConsulta.OutboundOrderLines.Clear()
            Dim Result() As DalvoDex.BrireRa.VobOutboundOrderlinesVo1SDO
            Result = DalvodexAMService.findVobOutboundOrderlinesVo1Criteria(criteria, _RowOrder.Item("oboIdField").ToString.Trim, fcontrol)
            Dim LotField As String = String.Empty
            Dim ExpiryDateField As String = String.Empty
            Dim flag As Boolean = False
            Dim SerialField As String = String.Empty

            If Not Result Is Nothing Then
                ' Null lot, expiry and serial values become empty strings before the row is added,
                ' and the expiry date is stored as dd/MM/yyyy text rather than as a date.
                For Each row In Result
                    LotField = String.Empty
                    If Not row.OolLot Is Nothing Then
                        LotField = row.OolLot
                    End If

                    ExpiryDateField = String.Empty
                    If Not row.OolExpiryDate Is Nothing Then
                        ExpiryDateField = CType(row.OolExpiryDate, Date).ToString("dd/MM/yyyy").Trim
                    End If

                    SerialField = String.Empty
                    If Not row.OolSerial Is Nothing Then
                        SerialField = row.OolSerial
                    End If
                    dsConsulta.OutboundOrderLines.AddOutboundOrderLinesRow(row.OolId, row.OolIdSpecified, row.MaiSku, row.MaiDescription, row.UomDescription, _
                                                                                 row.OolQty, row.OolQtySpecified, row.OolQtyBooked, row.OolQtyBookedSpecified, _
                                                                                  LotField, ExpiryDateField, row.OolExpiryDateSpecified, SerialField)
                Next
                EstimateRowCount = dsConsulta.OutboundOrderLines.Count
            End If
            ' Each Compute sum is turned into a string and back to Decimal before the division.
            ' Example: booked quantities 10 and 20 against ordered quantities 20 and 20 give
            ' 30/40*100 = 75.
            Me.numPercent = (CType(CType(dsConsulta.OutboundOrderLines.Compute("sum(" & dsConsulta.OutboundOrderLines.oolQtyBookedFieldColumn.ColumnName & ")", ""), Decimal).ToString, Decimal) / CType(CType(dsConsulta.OutboundOrderLines.Compute("sum(" & dsConsulta.OutboundOrderLines.oolQtyFieldColumn.ColumnName & ")", ""), Decimal).ToString, Decimal)) * 100
            ' Shows booked over ordered totals, for example "30/40", using the same two sums as
            ' the percentage.
            lblCountOrder.Text = String.Format("{0}/{1}", CType(dsConsulta.OutboundOrderLines.Compute("sum(" & dsConsulta.OutboundOrderLines.oolQtyBookedFieldColumn.ColumnName & ")", ""), Decimal).ToString, CType(dsConsulta.OutboundOrderLines.Compute("sum(" & dsConsulta.OutboundOrderLines.oolQtyFieldColumn.ColumnName & ")", ""), Decimal).ToString)
            lblPorcent.Text = String.Format("{0}%", Me.numPercent.ToString)
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub
    Private Sub ClearPanel()

        SkuValue = ""
    End Sub

    Private Sub MIBackForm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MitMainMenu.Click
        Try

            ' Below 100 percent the user must confirm the exit; the default button is No, so
            ' pressing Enter keeps the form open.
            If Me.numPercent < 100 Then
                If MessageBox.Show("La reserva no esta completa." & Chr(13) & Chr(10) & "¿Esta seguro que desea salir?", My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    Call BackForm_Action(True)
                End If
            Else
                Call BackForm_Action(True)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' The parent is shown again and re-initialized with False, so it must be a
    ''' BookingQueryOrderFrm or the cast throws. The IsPause argument is not read.
    ''' </summary>
    Private Sub BackForm_Action(ByVal IsPause As Boolean)
        _FrmParent.Enabled = False
        _FrmParent.Show()
        _FrmParent.Enabled = True
        CType(_FrmParent, BookingQueryOrderFrm).Initialize(False)
        _FrmParent.BringToFront()
    End Sub

    Private Sub InitBW()
        mBW = New system.componentmodel.backgroundworker()
        AddHandler mBW.RunWorkerCompleted, AddressOf mBW_RunWorkerCompleted
        AddHandler mBW.DoWork, AddressOf mBW_DoWork
        mBW.WorkerReportsProgress = True
        mBW.WorkerSupportsCancellation = True
    End Sub

    ''' <summary>
    ''' Runs on the worker thread and only copies the integer argument into CurrentIndex.
    ''' </summary>
    Private Sub mBW_DoWork(ByVal sender As Object, ByVal e As System.componentmodel.doworkeventargs)
        Try
            Dim Items As Integer = CType(e.Argument, Integer)
            Me.CurrentIndex = Items
        Catch ex As Exception
            Throw (ex)
        End Try
    End Sub

    ''' <summary>
    ''' Stops without doing anything while Lpn is Nothing; otherwise it only reads the length of
    ''' LpnItems.
    ''' </summary>
    Private Sub mBW_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.componentmodel.RunWorkerCompletedEventArgs)
        Try
            If Lpn Is Nothing Then
                Return
            End If

            Dim LpnItemsLength As Integer = LpnItems.Length
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub MitAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MitAceptar.Click
        Try
            Call AbrirPedido()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
    ''' <summary>
    ''' Works only when the grid has focus, so a row chosen earlier does not count once focus has
    ''' moved elsewhere. One BookingOrderFrm is created on first use and kept in _Definitions, and
    ''' later selections re-initialize that same form with the chosen line and this form as its
    ''' parent.
    ''' </summary>
    Private Sub AbrirPedido()
        Try
            Cursor.Current = Cursors.WaitCursor


            If dtgResultado.ContainsFocus = True Then
                _RowOrderLines = CType(CType(bsResultado.Current, DataRowView).Row, ConsultaDataSet.OutboundOrderLinesRow)
                If Not _RowOrderLines Is Nothing Then
                    If _Definitions._BookingOrderFrm Is Nothing Then _Definitions._BookingOrderFrm = New BookingOrderFrm
                    _Definitions._BookingOrderFrm.Initialize(_RowOrderLines, Me, False)
                    _Definitions._BookingOrderFrm.Show()
                    _Definitions._BookingOrderFrm.BringToFront()
                Else
                    MessageBox.Show("Es necesario seleccionar un SKU", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                End If
            Else
                MessageBox.Show("Es necesario seleccionar un SKUI", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            End If


        Catch ex As Exception
            Throw (ex)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Formats a quantity for display. When the handling and inbound units match, it returns the
    ''' plain amount with the handling unit. Otherwise it splits the amount into whole packing units
    ''' and a remainder in handling units. Example: 25 with a packing value of 12 gives a newline,
    ''' "2 &lt;packing unit&gt;", and then a newline and "1 &lt;handling unit&gt;"; a zero remainder
    ''' leaves out the second part.
    ''' </summary>
    Private Function GetFormatQty(ByVal Cantidad As Decimal)
        Dim UdmPadre As Decimal
        Dim UdmHija As Decimal
        Dim Valor As String = String.Empty
        If UomHandlingId = UomInboundId Then
            Valor = Cantidad & " " & UomHandlingDescription
        Else
            ' Math.Floor gives the number of full packages, and Mod on the next line gives the
            ' units left over.
            UdmPadre = Math.Floor(Cantidad / UomPackingEachValue)
            UdmHija = Cantidad Mod UomPackingEachValue
            Valor = Chr(10) & UdmPadre & " " & UomPackingDescription.Trim
            If UdmHija > 0 Then
                Valor = Valor & Chr(10) & UdmHija & " " & UomHandlingDescription
            End If
        End If
        Return Valor
    End Function

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        Try
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' A line can only be deleted when its booked quantity is present and is not "0", which is the
    ''' same test that enables this menu item in bsResultado_CurrentItemChanged. After a confirmed
    ''' delete, Search reloads the lines so the totals and percentage match the server.
    ''' </summary>
    Private Sub MitDeleteBooking_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MitDeleteBooking.Click
        Try
            If dtgResultado.ContainsFocus = True Then
                _RowOrderLines = CType(CType(bsResultado.Current, DataRowView).Row, ConsultaDataSet.OutboundOrderLinesRow)
                If Not _RowOrderLines Is Nothing Then
                    If Not String.IsNullOrEmpty(_RowOrderLines.Item("OolQtyBookedField")) And _RowOrderLines.Item("OolQtyBookedField").ToString.Trim <> "0" Then
                        If MessageBox.Show("Esta seguro que desea eliminar la reserva seleccionada", "Confirmación", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                            Cursor.Current = Cursors.WaitCursor
                            Dim BookingDao As New TobBookingDao
                            ' The booking is identified by the session owner and depot, the line
                            ' id from the selected row, and the current user name.
                            BookingDao.DeleteOutboundBooking(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, _RowOrderLines.Item("OolIdField"), _Definitions.ctx.TscUser.UsrName)
                            MessageBox.Show("Reserva eliminada con exito", "Información", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
                            Call Search()
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the delete and serial-detail menu items in step with the selected row. Both are
    ''' enabled only for a line whose booked quantity is non-empty and not "0", so neither action
    ''' can start on a line with nothing booked.
    ''' </summary>
    Private Sub bsResultado_CurrentItemChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles bsResultado.CurrentItemChanged
        Try
            If Not bsResultado.Current Is Nothing Then
                _RowOrderLines = CType(CType(bsResultado.Current, DataRowView).Row, ConsultaDataSet.OutboundOrderLinesRow)
                If Not _RowOrderLines Is Nothing Then
                    If Not String.IsNullOrEmpty(_RowOrderLines.Item("OolQtyBookedField")) And _RowOrderLines.Item("OolQtyBookedField").ToString.Trim <> "0" Then
                        MitDeleteBooking.Enabled = True
                        MitViewDetail.Enabled = True

                    Else
                        MitDeleteBooking.Enabled = False
                        MitViewDetail.Enabled = False
                    End If
                Else
                    MitDeleteBooking.Enabled = False
                    MitViewDetail.Enabled = False
                End If
            Else
                MitDeleteBooking.Enabled = False
                MitViewDetail.Enabled = False
            End If
        Catch ex As System.Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the serial-number dialog modally for the selected line id and SKU, disposes it after
    ''' it closes, and then reloads the lines. If the grid does not have focus, the menu item is
    ''' disabled instead.
    ''' </summary>
    Private Sub MitViewDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MitViewDetail.Click

        Try
            If dtgResultado.ContainsFocus = True Then
                _RowOrderLines = CType(CType(bsResultado.Current, DataRowView).Row, ConsultaDataSet.OutboundOrderLinesRow)
                If Not _RowOrderLines Is Nothing Then
                    Dim frmSerialsNumbers As New BookingSerialNumbersFrm(_RowOrderLines("oolIdField"), _RowOrderLines("maiSkuField"))
                    frmSerialsNumbers.ShowDialog()
                    frmSerialsNumbers.Dispose()
                    Call Search()
                Else
                    MitViewDetail.Enabled = False
                End If
            Else
                MitViewDetail.Enabled = False
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
End Class
