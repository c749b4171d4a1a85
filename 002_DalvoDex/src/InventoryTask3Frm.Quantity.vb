' Handles the quantity step of an inventory form: it looks up an Lpn by code, moves focus through
' the quantity, alternate-quantity and lot fields on Enter, and shows a secondary-unit breakdown
' as the quantity changes. On Enter, focus goes from txtQty to txtAltQty, or straight to TxtLote
' when txtAltQty is hidden. The alternate-quantity toggle decides which of these applies. A scan
' dialog can fill txtQty, which then fires the breakdown handler.
Imports System.Windows.Forms

Partial Public Class InventoryTask3Frm
    Inherits System.Windows.Forms.Form

#Region "Variables"

#End Region

#Region "Functions"


    ''' <summary>
    ''' Queries using the owner and depot held in the shared context plus the given code, and stores
    ''' the result in the form's Lpn field. When nothing is found, focus returns to TxtLpn so the
    ''' code can be re-entered; otherwise it moves on to TxtCodigo.
    ''' </summary>
    Private Sub QueryLpn(ByVal Code As String)
        Try
            Cursor.Current = Cursors.WaitCursor
            Lpn = _Definitions.ServiceMobile.VinLpnsVo7GetByCode(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, Code)
            Cursor.Current = Cursors.Default
            'Si es nulo es porque no esta registrado
            If Lpn Is Nothing Then
                MessageBox.Show(My.Resources.MobileLang.TinLpnCodeNotFound, My.Resources.MobileLang.AppMsgBoxNotValidAlert, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                TxtLpn.Focus()
            Else
                TxtCodigo.Focus()
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            System.Windows.Forms.MessageBox.Show(ex.Message)
        Finally
            ' Resetting the cursor here covers every path, including a failed query.
            Cursor.Current = Cursors.Default
        End Try
    End Sub

#End Region

#Region "HandleEvents"

    Private Sub TxtQty_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtQty.KeyPress
        Try
            ' Only Enter advances focus; the check on Visible keeps focus from being sent to a
            ' hidden control.
            If e.KeyChar = vbCr Then
                If txtAltQty.Visible Then
                    txtAltQty.Focus()
                Else
                    TxtLote.Focus()
                End If

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub TxtQty_TextChanged(sender As Object, e As EventArgs) Handles txtQty.TextChanged
        Try
            Dim Qty As Decimal
            Dim PackingQty As Integer
            Dim RestQty As Integer
            Dim DesUnid As String
            If Not String.IsNullOrEmpty(txtQty.Text) Then
                PackingQty = 0
                RestQty = 0
                Qty = Util.CTypeDecimal(txtQty.Text)

                DesUnid = String.Empty
                ' When the handling unit differs from the inbound unit, the label shows only the
                ' handling unit's description.
                If UomHandlingId <> UomInboundId Then
                    LblAltUom.Text = UomHandlingDescription
                    PnlUnidadSecundaria.Visible = True
                Else
                    If UomInboundId <> UomPackingId Then
                        ' Splits the quantity into whole packs plus a remainder, e.g. Qty 25 with
                        ' MaiPackaging 12 gives PackingQty 2 and RestQty 1, shown as "2 <packing>
                        ' 1 <handling>".
                        PackingQty = Math.Floor(Qty / MaiPackaging)
                        RestQty = Qty Mod MaiPackaging

                        LblAltUom.Text = PackingQty & " " & UomPackingDescription.Trim & "  " & RestQty & " " & UomHandlingDescription
                        PnlUnidadSecundaria.Visible = True
                    Else
                    End If
                End If
            Else
            End If
        Catch ex As Exception
            ' Errors are only written to debug output, so typing is never interrupted by a message
            ' box.
            Diagnostics.Debug.WriteLine(ex.Message)
        End Try
    End Sub

    Private Sub txtAltQty_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAltQty.KeyPress
        Try
            If e.KeyChar = vbCr Then
                TxtLote.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub btnPanelAltQty_Click_1(sender As Object, e As EventArgs) Handles btnPanelAltQty.Click
        Try
            ' Clearing on every toggle keeps an earlier value from reappearing when the panel is
            ' shown again.
            txtAltQty.Text = ""
            ' The panel and its text box are shown or hidden together, which controls whether
            ' TxtQty_KeyPress routes Enter through txtAltQty.
            If pnlAltQty.Visible = True Then
                pnlAltQty.Visible = False
                txtAltQty.Visible = False
                txtQty.Focus()
            Else
                pnlAltQty.Visible = True
                txtAltQty.Visible = True
                txtAltQty.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

#End Region

    Private Sub ScanItemCodes()
        Try
            ' Passes the SKU label, ItemSku2 and the current code to the dialog, and the Using
            ' block disposes the dialog afterwards.
            Using SCFrm As New ScanItemCodesFrm(LblSku.Text, ItemSku2, TxtCodigo.Text)
            If SCFrm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                ' The count is taken only on OK; setting txtQty.Text fires TxtQty_TextChanged and
                ' recomputes the breakdown.
                txtQty.Text = SCFrm.ItemCount
            End If
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub MitScanCodes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MitScanCodes.Click
        ScanItemCodes()
    End Sub
End Class
