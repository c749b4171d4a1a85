Imports DalvoDex.BrireRa

''' <summary>
''' Lines of one outbound order to pick, opened modally by PickingOrderViewListFrm (Alistar). Each
''' list item carries in SubItems 1 to 7 the order id, line id, item id, SKU, description, ordered
''' units and picked units, which the three pick screens read.
''' </summary>
Public Class PickingOrderViewFrm

    Private _FrmPadre As Form = Nothing
    Private OboId As Long = 0
    ''' <summary>
    ''' Shown as the percentage when picked units equal ordered units. With no lines both totals are
    ''' 0, so the label reads 100.00% and Search never divides by zero.
    ''' </summary>
    Private numPercentTotal As Decimal = 100

    Public Sub New()
        InitializeComponent()
        SetResources()
    End Sub

    Private Sub SetResources()
        Me.Text = My.Resources.MobileLang.AppName
        LblTitle.Text = "Alistamiento"
        MIBackForm.Text = My.Resources.MobileLang.AppBackFormBtn
    End Sub

    ''' <summary>OrderCode is the order id shown in the second column of the parent's list.</summary>
    Public Sub Initialize(ByVal FrmPadre As Form, ByVal OrderCode As String)
        _FrmPadre = FrmPadre
        ' CLng throws on a non-numeric order code, and Initialize has no catch, so the caller gets
        ' the exception before any search runs.
        OboId = CLng(OrderCode)
        LblCurrentUser.Text = _Definitions.ctx.TscUser.UsrName
        lblPedido.Text = OrderCode
        ' Search fills the list and the progress labels for the order id set above.
        Search()
    End Sub

    Private Sub Search()
        Try
            Cursor.Current = Cursors.WaitCursor
            Dim numUnidades As Decimal = 0
            Dim numAlistadas As Decimal = 0
            lvItems.Items.Clear()
            ' Fetches the lines for this order in the session's owner and depot. The reply
            ' replaces the shared _Definitions field on every search.
            _Definitions.VobOutboundOrderlinesVo4 = _Definitions.ServiceMobile.findVobOutboundOrderlinesVo4Criteria(OboId, _Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, 1, 500)
            If Not _Definitions.VobOutboundOrderlinesVo4 Is Nothing Then
                For Each line As VobOutboundOrderlinesVo4SDO In _Definitions.VobOutboundOrderlinesVo4
                    ' The item's own text sits under the zero-width first column.
                    Dim lvItem As New ListViewItem
                    ' The pick screens read these by index, SubItems 1 to 7, so inserting a column
                    ' here shifts every index they use. The unit description goes in 8.
                    lvItem.SubItems.Add(line.OboId.ToString)
                    lvItem.SubItems.Add(line.OolId.ToString)
                    lvItem.SubItems.Add(line.OolItemId.ToString)
                    lvItem.SubItems.Add(line.MaiSku)
                    lvItem.SubItems.Add(line.MaiDescription)
                    lvItem.SubItems.Add(line.OolQty.ToString)
                    lvItem.SubItems.Add(line.OolQtyPicked.ToString)
                    lvItem.SubItems.Add(line.UomDescription)
                    lvItems.Items.Add(lvItem)
                    ' The totals add up every line, e.g. lines ordered 10 with 4 picked and 5 with
                    ' 5 picked give 15 ordered and 9 picked.
                    numUnidades += line.OolQty
                    numAlistadas += line.OolQtyPicked
                Next
                ' The first line is preselected, so SelectedLine finds a line without a tap.
                lvItems.Items(0).Selected = True
            End If
            If numAlistadas = numUnidades Then
                lblPorcent.Text = numPercentTotal.ToString("N2") & "%"
            Else
                ' With the totals above, 9 / 15 * 100 shows 60.00%.
                lblPorcent.Text = (numAlistadas / numUnidades * 100).ToString("N2") & "%"
            End If
            ' Shows picked over ordered, e.g. "9/15".
            lblCountOrder.Text = numAlistadas.ToString & "/" & numUnidades.ToString
        Catch ex As Exception
            ' The cursor is reset before the message box so it does not stay busy while the box is
            ' open. Finally resets it again on success.
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Returns the first selected item, or Nothing after telling the user. Each caller must exit on
    ''' Nothing.
    ''' </summary>
    Private Function SelectedLine() As ListViewItem
        If lvItems.SelectedIndices.Count > 0 Then
            Return lvItems.Items(lvItems.SelectedIndices(0))
        End If
        MessageBox.Show("Es necesario seleccionar una linea")
        Return Nothing
    End Function

    Private Sub BackForm_Action()
        ' Closes the modal form; the parent searches its orders again on OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub MIBackForm_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MIBackForm.Click
        BackForm_Action()
    End Sub

    Private Sub MitManual_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MitManual.Click
        Try
            Dim lvItem As ListViewItem = SelectedLine()
            If lvItem Is Nothing Then Exit Sub
            ' Each menu action builds a new screen in a shared _Definitions field and passes this
            ' form and the selected item.
            _Definitions._PickingOrderCreateBookingFrm = New PickingOrderCreateBookingFrm
            _Definitions._PickingOrderCreateBookingFrm.Initialize(Me, lvItem)
            ' Manual refreshes when the screen returns Cancel, while Estrategia and Ver refresh on
            ' OK.
            If _Definitions._PickingOrderCreateBookingFrm.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                Search()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub MitEstrategia_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MitEstrategia.Click
        Try
            Dim lvItem As ListViewItem = SelectedLine()
            If lvItem Is Nothing Then Exit Sub
            _Definitions._BtnPickingOrderCreateBookingRule = New PickingOrderCreateBookingRuleFrm
            ' Unlike Manual, this screen also receives dsConsulta along with the line.
            _Definitions._BtnPickingOrderCreateBookingRule.Initialize(Me, lvItem, dsConsulta)
            If _Definitions._BtnPickingOrderCreateBookingRule.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Search()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub MitVer_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MitVer.Click
        Try
            Dim lvItem As ListViewItem = SelectedLine()
            If lvItem Is Nothing Then Exit Sub
            _Definitions._PickingOrderCreateBookingViewFrm = New PickingOrderCreateBookingViewFrm
            _Definitions._PickingOrderCreateBookingViewFrm.Initialize(Me, lvItem, dsConsulta)
            If _Definitions._PickingOrderCreateBookingViewFrm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Search()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

End Class
