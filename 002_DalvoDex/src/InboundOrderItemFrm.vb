Imports DalvoDex.BrireRa

''' <summary>
''' Adds items of the task's inbound order to an open LPN: lists the order lines, takes one and a
''' quantity, and receives it into the LPN with the line's lot, dates and quality state. The
''' caller (InboundOrderFrm, BtnAddItems) shows it with ShowDialog and reloads the LPN on OK.
''' </summary>
Public Class InboundOrderItemFrm

    Private Task As VmtTasksVo1SDO
    Private Lpn As VinLpnsVo6SDO
    Private OrderLines() As VibInboundOrderlinesVo1SDO

    Public Sub New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        Me.Text = My.Resources.MobileLang.AppName
        Me.LblTitle.Text = My.Resources.MobileLang.InboundOrderFrmTitleLbl
    End Sub

    ''' <summary>
    ''' Loads the lines of the task's order (TskOrderId) into the list; the LPN receives them.
    ''' </summary>
    Public Sub Initialize(ByVal Task As VmtTasksVo1SDO, ByVal Lpn As VinLpnsVo6SDO)
        Me.Task = Task
        Me.Lpn = Lpn
        Me.LblCurrentUser.Text = ctx.TscUser.UsrName
        Me.LblTitle.Text = My.Resources.MobileLang.InboundOrderFrmTitleLbl & " [" & Lpn.LpnCode & "]"

        OrderLines = ServiceMobile.findVibInboundOrderlinesVo1Criteria(Task.TskOrderId, 0, 512)
        Me.lvItems.Columns.Add(My.Resources.MobileLang.InboundOrderFrmSkuLbl, 70, HorizontalAlignment.Left)
        Me.lvItems.Columns.Add(My.Resources.MobileLang.InboundOrderFrmDescriptionLbl, 110, HorizontalAlignment.Left)
        Me.lvItems.Columns.Add("Cantidad", 50, HorizontalAlignment.Right)
        If OrderLines Is Nothing Then Return
        For Each line As VibInboundOrderlinesVo1SDO In OrderLines
            Me.lvItems.Items.Add(New ListViewItem(New String() {line.MaiSku, line.MaiDescription, CStr(line.IolQty)}))
        Next
    End Sub

    Private Sub MitAtras_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MitAtras.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Receives the chosen quantity of the selected line into the LPN (createInboundLine, as
    ''' InboundOrderLpnCodeFrm.Guardar sends it), then closes with OK.
    ''' </summary>
    Private Sub MitAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MitAceptar.Click
        Try
            If Me.lvItems.SelectedIndices.Count = 0 Then
                MessageBox.Show("Es necesario seleccionar un sku", My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                Return
            End If
            If Util.CTypeDecimal(Me.TxtQty.Text) <= 0 Then
                MessageBox.Show(My.Resources.MobileLang.AppMsgBoxNotValidAlert, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                Return
            End If

            Cursor.Current = Cursors.WaitCursor
            Dim line As VibInboundOrderlinesVo1SDO = OrderLines(Me.lvItems.SelectedIndices(0))
            ServiceMobile.createInboundLine(ctx.TmtOwner.OwnId, ctx.TmtDepot.DptId, Task.TskRefId, Task.TskOrderId, line.IolItemId, Lpn.LpnCode,
                                            Util.CTypeDecimal(Me.TxtQty.Text), line.IolLot, line.IolCreatedDate.GetValueOrDefault(), line.IolExpiryDate.GetValueOrDefault(),
                                            0, String.Empty, String.Empty, ctx.TscUser.UsrName, line.IolQaStateId.GetValueOrDefault(), Task.TskRefId)
            Me.DialogResult = DialogResult.OK
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

End Class
