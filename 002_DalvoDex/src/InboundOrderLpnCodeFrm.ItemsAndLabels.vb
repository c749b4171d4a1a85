' Drives the item-entry and label-printing side of an inbound order form. Typed expiry dates are
' checked when the box loses focus, and a lot code entered with Enter is looked up on the mobile
' service to fill both dates. LoadItems fills the dsConsulta.materiales table from the order's
' lines and sets up the list view columns, LoadListView copies the rows into lvItems, and the
' select and print handlers read the selected row back by fixed subitem position, so these methods
' all depend on the same column order. Enter in the quantity, quality and lot boxes moves focus
' along the entry order.
Imports DalvoDex.BrireRa
Imports System.Windows.Forms

Partial Public Class InboundOrderLpnCodeFrm
    Inherits System.Windows.Forms.Form

#Region "Propiedades"
#End Region

#Region "Metodos"
    ''' <summary>
    ''' Splits the text on "/" into day, month and year and passes them to Util.ValidarFecha. The
    ''' boolValidandoFechas flag stops this handler from running again while it shows the message
    ''' box and returns focus to the box, since both can raise LostFocus.
    ''' </summary>
    Private Sub TxtFechaVencimiento_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFechaVencimiento.LostFocus
        Try
            If Not boolValidandoFechas Then
                If PnlVencimiento.Visible Then
                    If Not String.IsNullOrEmpty(TxtFechaVencimiento.Text) Then

                        numDia = 0
                        numMes = 0
                        numAnio = 0

                        If TxtFechaVencimiento.Text.Split("/"c).Length > 0 Then
                            If TxtFechaVencimiento.Text.Split("/"c)(0) IsNot Nothing Then
                                ' Any part that is not a number makes CType throw, and the outer
                                ' Catch shows the same invalid-date warning as a failed
                                ' validation.
                                If Not String.IsNullOrEmpty(TxtFechaVencimiento.Text.Split("/"c)(0)) Then
                                    numDia = CType(TxtFechaVencimiento.Text.Split("/"c)(0), Integer)
                                End If
                            End If
                            ' With no "/" in the text, such as "15", index 1 does not exist, so
                            ' this line throws and the outer Catch handles it as an invalid date.
                            If TxtFechaVencimiento.Text.Split("/"c)(1) IsNot Nothing Then
                                If Not String.IsNullOrEmpty(TxtFechaVencimiento.Text.Split("/"c)(1)) Then
                                    numMes = CType(TxtFechaVencimiento.Text.Split("/"c)(1), Integer)
                                End If
                            End If
                            ' The year is optional in the text. For "15/03" only two parts exist
                            ' and numAnio stays 0 when it reaches ValidarFecha.
                            If TxtFechaVencimiento.Text.Split("/"c).Length > 2 Then
                                If Not String.IsNullOrEmpty(TxtFechaVencimiento.Text.Split("/"c)(2)) Then
                                    If TxtFechaVencimiento.Text.Split("/"c)(2) IsNot Nothing Then
                                        numAnio = CType(TxtFechaVencimiento.Text.Split("/"c)(2), Integer)
                                    End If
                                End If
                            End If

                            Try
                                boolValidandoFechas = True
                                ' The flag is set before the warning and focus change, and the
                                ' Finally clears it again whether or not validation passed.
                                If Not Util.ValidarFecha(numDia, numMes, numAnio) Then
                                    MessageBox.Show("Es necesario ingresar una fecha de vencimiento valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                                    Me.TxtFechaVencimiento.Focus()
                                End If
                            Catch ex As Exception
                                ' The exception goes on to the outer Catch after the Finally has
                                ' cleared the flag, and the outer Catch then sets the flag again
                                ' around its own message and focus change.
                                Throw ex
                            Finally
                                boolValidandoFechas = False
                            End Try
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            boolValidandoFechas = True
            MessageBox.Show("Es necesario ingresar una fecha de vencimiento valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            Me.TxtFechaVencimiento.Focus()
            boolValidandoFechas = False
        End Try
    End Sub

    ''' <summary>
    ''' On Enter, asks the service for the dates stored for this lot of the current item under the
    ''' context's owner and depot. The reply is read as "fabrication;expiry". A reply without ";"
    ''' has no second element, so indexing it throws and the error text is shown.
    ''' </summary>
    Private Sub TxtLote_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtLote.KeyPress

        Try
            If e.KeyChar = Chr(Keys.Enter) Then
                Dim stringFechas As String = ServiceMobile.sp_batch_info(ctx.TmtOwner.OwnId, ctx.TmtDepot.DptId, ItemId, TxtLote.Text, ctx.TscUser.UsrName)
                Dim arrayFechas() As String = stringFechas.Split(";"c)
                If arrayFechas(0) IsNot Nothing Then
                    Me.TxtFechaFabricacion.Text = arrayFechas(0)
                End If
                If arrayFechas(1) IsNot Nothing Then
                    Me.TxtFechaVencimiento.Text = arrayFechas(1)
                End If
                ' Focus moves to the first date box that is visible, so a layout that hides the
                ' fabrication panel sends the user straight to the expiry date.
                If Me.PnlFabricacion.Visible Then
                    Me.TxtFechaFabricacion.Focus()
                ElseIf Me.PnlVencimiento.Visible Then
                    Me.TxtFechaVencimiento.Focus()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    ''' <summary>
    ''' Enter moves on to the quality state list, which in turn sends Enter on to the lot box,
    ''' giving the sequence alt quantity, quality, lot, dates.
    ''' </summary>
    Private Sub txtAltQty_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAltQty.KeyPress
        Try
            If e.KeyChar = Chr(Keys.Enter) Then
                Me.CmbQualityStates.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Toggles the alternate quantity panel and its text box together. The text is cleared on every
    ''' toggle, so a value typed before the panel is hidden is never kept.
    ''' </summary>
    Private Sub btnPanelAltQty_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPanelAltQty.Click
        Try
            Me.txtAltQty.Text = ""
            If Me.pnlAltQty.Visible Then
                Me.pnlAltQty.Visible = False
                Me.txtAltQty.Visible = False
                Me.txtInboundQty.Focus()
            Else
                Me.pnlAltQty.Visible = True
                Me.txtAltQty.Visible = True
                Me.txtAltQty.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub CmbQualityStates_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbQualityStates.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            Me.TxtLote.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Resets the code and form fields, then fills the list from the rows already in dsConsulta.
    ''' LoadItems must have run first, or the table has no rows or columns to show.
    ''' </summary>
    Private Sub btnFindLpnItems_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFindLpnItems.Click
        Try
            ClearCodigo()
            ClearForm()
            LoadListView()
            Me.pnlItems.Visible = True
            Me.pnlItems.BringToFront()
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub btnCancelItems_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelItems.Click
        Try
            Me.pnlItems.Visible = False
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Subitem 0 is the empty text of each list item, so subitem N holds data column N-1. Subitem 3
    ''' is MaiSku, 8 is IolLot, 9 is IolCreatedDate and 10 is IolExpiryDate.
    ''' </summary>
    Private Sub btnSelectItems_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelectItems.Click
        Try
            If Me.lvItems.SelectedIndices.Count > 0 Then
                Me.TxtCodigo.Text = Me.lvItems.Items(Me.lvItems.SelectedIndices(0)).SubItems(3).Text.ToString
                Me.pnlItems.Visible = False
                ' SearchCodigo runs before the lot and dates are written, so the boxes end up
                ' holding the selected line's values for those fields.
                SearchCodigo()

                Me.TxtLote.Text = Me.lvItems.Items(Me.lvItems.SelectedIndices(0)).SubItems(8).Text.ToString
                Me.TxtFechaFabricacion.Text = Me.lvItems.Items(Me.lvItems.SelectedIndices(0)).SubItems(9).Text.ToString
                Me.TxtFechaVencimiento.Text = Me.lvItems.Items(Me.lvItems.SelectedIndices(0)).SubItems(10).Text.ToString

                ' Hides the alternate quantity entry so that quantity input starts in the main
                ' inbound quantity box.
                Me.pnlAltQty.Visible = False
                Me.txtAltQty.Visible = False
                Me.txtInboundQty.Focus()

            Else
                MessageBox.Show("Es necesario seleccionar un sku", My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces dsConsulta with a new instance on each call, so rows from an earlier load never
    ''' build up. Lines come from the service for strOrderId, using the Skip and Take values as a
    ''' page window.
    ''' </summary>
    Public Sub LoadItems()

        Me.dsConsulta = New ConsultaDataSet
        Dim nombre As String
        Dim tamanno As Integer
        Dim DtRow As DataRow = Nothing

        ' Columns are added only when the table has none, in a fixed order that the subitem
        ' indices in the selection and print handlers rely on. Columns given no caption show their
        ' column name as the header.
        If Me.dsConsulta.materiales.Columns.Count = 0 Then
            Me.dsConsulta.materiales.Columns.Add("IolId", GetType(System.Int64))
            Me.dsConsulta.materiales.Columns.Add("MaiId", GetType(System.Int64))
            Me.dsConsulta.materiales.Columns.Add("MaiSku", GetType(System.String)).Caption = "Sku"
            Me.dsConsulta.materiales.Columns.Add("MaiSku2", GetType(System.String)).Caption = "Sku2"
            Me.dsConsulta.materiales.Columns.Add("MaiDescription", GetType(System.String)).Caption = "Descripción"
            Me.dsConsulta.materiales.Columns.Add("IolQaStateId", GetType(System.Int64))
            Me.dsConsulta.materiales.Columns.Add("qstName", GetType(System.String)).Caption = "Estado"
            Me.dsConsulta.materiales.Columns.Add("IolLot", GetType(System.String)).Caption = "Lote"
            Me.dsConsulta.materiales.Columns.Add("IolCreatedDate", GetType(System.DateTime)).Caption = "Fecha Creación"
            Me.dsConsulta.materiales.Columns.Add("IolExpiryDate", GetType(System.DateTime)).Caption = "Feha Vencimiento"
            Me.dsConsulta.materiales.Columns.Add("IolQty", GetType(System.Decimal)).Caption = "Cantidad"
            Me.dsConsulta.materiales.Columns.Add("IolLpnCode", GetType(System.String)).Caption = "Lpn"
            Me.dsConsulta.materiales.Columns.Add("ItuUnitsPalletValue", GetType(System.String)).Caption = "Und. Pallet"

        End If

        VibInboundOrderlinesVo1 = ServiceMobile.findVibInboundOrderlinesVo1Criteria(strOrderId, Skip, Take)
        ' A null reply leaves the table without rows. Nullable or null-reference fields are
        ' written only when they have a value, so missing ones stay DBNull and later appear as
        ' empty text in the list.
        If Not VibInboundOrderlinesVo1 Is Nothing Then
            For index = 0 To VibInboundOrderlinesVo1.Length - 1
                DtRow = Me.dsConsulta.materiales.NewmaterialesRow

                DtRow("IolId") = VibInboundOrderlinesVo1(index).IolId
                DtRow("MaiId") = VibInboundOrderlinesVo1(index).IolItemId
                DtRow("MaiSku") = VibInboundOrderlinesVo1(index).MaiSku
                DtRow("MaiDescription") = VibInboundOrderlinesVo1(index).MaiDescription
                If Not VibInboundOrderlinesVo1(index).IolLpnCode Is Nothing Then DtRow("IolLpnCode") = VibInboundOrderlinesVo1(index).IolLpnCode
                If VibInboundOrderlinesVo1(index).IolQaStateId.HasValue Then DtRow("IolQaStateId") = VibInboundOrderlinesVo1(index).IolQaStateId
                DtRow("qstName") = VibInboundOrderlinesVo1(index).QstName
                If Not VibInboundOrderlinesVo1(index).IolLot Is Nothing Then DtRow("IolLot") = VibInboundOrderlinesVo1(index).IolLot
                If VibInboundOrderlinesVo1(index).IolCreatedDate.HasValue Then DtRow("IolCreatedDate") = VibInboundOrderlinesVo1(index).IolCreatedDate
                If VibInboundOrderlinesVo1(index).IolExpiryDate.HasValue Then DtRow("IolExpiryDate") = VibInboundOrderlinesVo1(index).IolExpiryDate
                If VibInboundOrderlinesVo1(index).IolQty.HasValue Then DtRow("IolQty") = VibInboundOrderlinesVo1(index).IolQty
                If Not VibInboundOrderlinesVo1(index).MaiSku2 Is Nothing Then DtRow("MaiSku2") = VibInboundOrderlinesVo1(index).MaiSku2
                If VibInboundOrderlinesVo1(index).ItuUnitsPalletValue.HasValue Then DtRow("ItuUnitsPalletValue") = VibInboundOrderlinesVo1(index).ItuUnitsPalletValue

                Me.dsConsulta.materiales.AddmaterialesRow(DtRow)
            Next
        End If

        ' The leading zero-width "X" column lines up with the empty subitem 0 of each list item,
        ' which keeps every header above its data.
        Me.lvItems.Columns.Clear()
        Me.lvItems.Columns.Add("X", 0, HorizontalAlignment.Center)

        Dim intTamanno As Integer = 0
        Dim strTitleColumn As String = String.Empty
        Dim intLenghtField As Integer = Nothing
        Dim intLenghtName As Integer = Nothing
        For i As Integer = 0 To Me.dsConsulta.materiales.Columns.Count - 1
            strTitleColumn = Me.dsConsulta.materiales.Columns(i).ToString()
            Me.strNombreColumna = strTitleColumn.Replace(" ", "").Replace("/", "_").Replace("-", "_")
            nombre = strNombreColumna
            tamanno = 10
            ' Compute("max(col)") gives the longest value's text. On an empty table it returns
            ' DBNull, whose text is empty, so its length is 0.
            intLenghtField = CType(Me.dsConsulta.materiales.Compute("max(" & Me.strNombreColumna & ")", "").ToString.Length, Integer)
            intLenghtName = CType(strNombreColumna.Length, Integer)

            If (intLenghtField < intLenghtName) Then
                intTamanno = CType(strTitleColumn.Length.ToString, Integer) * tamanno
            Else
                intTamanno = CType(Me.dsConsulta.materiales.Compute("max(" & Me.strNombreColumna & ")", "").ToString.Length.ToString, Integer) * tamanno
            End If

            ' Whatever was computed above, the id columns and IolQty get width 0, which hides them
            ' while keeping their values in the list, and every other column gets width 100.
            If strTitleColumn = "MaiId" Or strTitleColumn = "IolQaStateId" Or strTitleColumn = "IolId" Or strTitleColumn = "IolQty" Then
                intTamanno = 0
            Else
                intTamanno = 100
            End If
            Me.lvItems.Columns.Add(Me.dsConsulta.materiales.Columns(i).ColumnName, intTamanno, HorizontalAlignment.Left).Text = Me.dsConsulta.materiales.Columns(i).Caption
        Next

    End Sub

    ''' <summary>
    ''' Builds one list item per table row with one subitem per column, in table order. Values are
    ''' turned into text with ToString, so DBNull becomes an empty string. Errors go back to the
    ''' calling handler's Catch.
    ''' </summary>
    Private Sub LoadListView()

        Dim ListItem As ListViewItem

        Try
            lvItems.Items.Clear()
            ListItem = New ListViewItem
            For i As Integer = 0 To dsConsulta.materiales.Count - 1
                ListItem = New ListViewItem
                For j As Integer = 0 To Me.dsConsulta.materiales.Columns.Count - 1
                    ListItem.SubItems.Add(dsConsulta.materiales.Item(i).Item(j).ToString)
                Next
                Me.lvItems.Items.Add(ListItem)
            Next i
        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Opens the print panel for the selected line. The SKU comes from subitem 3 (MaiSku) and the
    ''' ceiling on how many labels may be printed comes from subitem 11, which is the hidden IolQty
    ''' column.
    ''' </summary>
    Private Sub btnPrinterLabels_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrinterLabels.Click
        Try

            If Me.lvItems.SelectedIndices.Count > 0 Then
                Me.txtQuantiteImprimer.Text = String.Empty
                Me.txtQuantiteSku.Text = String.Empty
                Me.txtSkuImprimer.Text = Me.lvItems.Items(Me.lvItems.SelectedIndices(0)).SubItems(3).Text.Trim
                Me.txtQuantiteSku.Text = Me.lvItems.Items(Me.lvItems.SelectedIndices(0)).SubItems(11).Text.Trim

                Me.pnlEnregistreQuantite.Visible = True
                Me.pnlEnregistreQuantite.BringToFront()
                Me.txtQuantiteImprimer.Focus()
            Else
                MessageBox.Show("Es necesario seleccionar un sku", My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub btnImprimer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImprimer.Click
        Try
            Try
                ' Both boxes are converted to Long, so an empty or non-numeric entry throws and
                ' the inner Catch shows the error. For example, 5 requested against a line
                ' quantity of 3 gets the "quantity greater" warning.
                If CType(Me.txtQuantiteImprimer.Text.Trim, Long) <= CType(Me.txtQuantiteSku.Text.Trim, Long) Then
                    ' The confirmation defaults to No through Button2, so pressing Enter by
                    ' accident does not send a print.
                    If MessageBox.Show("Esta seguro que desea Re-imprimir etiquetas", My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                        Cursor.Current = Cursors.WaitCursor
                        ' The print request goes to the service with the owner, depot, current
                        ' task, SKU and label count. The panel closes only after this call returns
                        ' without an error.
                        ServiceMobile.PrinterInboundLine(ctx.TmtOwner.OwnId, ctx.TmtDepot.DptId, Task.TskId, Me.txtSkuImprimer.Text, CType(Me.txtQuantiteImprimer.Text.Trim, Long), ctx.TscUser.UsrName)
                        Me.pnlEnregistreQuantite.Visible = False
                        Me.lvItems.BringToFront()
                    End If
                Else
                    MessageBox.Show("La cantidad ingresada es mayor a la cantidad del sku", My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            End Try
        Finally
            ' The outer Finally puts the cursor back even when the inner Catch has already handled
            ' an error or the user said No.
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Closes the print panel without sending anything and brings the item list back to the front.
    ''' </summary>
    Private Sub btnAnulerImprimer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAnulerImprimer.Click
        Try
            Me.pnlEnregistreQuantite.Visible = False
            Me.lvItems.BringToFront()
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub MenuItem1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        ScanItemCodes()
    End Sub

    ''' <summary>
    ''' Opens the scan dialog for the current SKU, second SKU and code. Only an OK result copies its
    ''' item count into the inbound quantity box, and the dialog is disposed once it has been read.
    ''' </summary>
    Private Sub ScanItemCodes()
        Try
            Dim form As New ScanItemCodesFrm(Me.LblSku.Text, Me.ItemSku2, Me.TxtCodigo.Text)
            If form.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Me.txtInboundQty.Text = form.ItemCount
            End If
            form.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

#End Region

End Class
