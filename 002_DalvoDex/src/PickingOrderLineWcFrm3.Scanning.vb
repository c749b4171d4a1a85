' Handles scanning on the picking-line form: modal dialogs collect item codes or serial numbers,
' and their count is written into the pack quantity box. The serial path replaces the form's
' SerialNumbers list and saves at once. A menu item saves without scanning. Errors from the click
' handlers are shown in a message box.
Imports DalvoDex.BrireRa
Imports DalvoDex.HelperUI

Partial Public Class PickingOrderLineWcFrm3
    Inherits System.Windows.Forms.Form

#Region "Sku Functions"

    Private Sub ScanItemCodes()
        Try

            Dim _frm = New ScanItemCodesFrm(PickingLine.MaiSku, Nothing, PickingLine.MaiSku)
            If _frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The quantity changes only when the dialog closes with OK; on cancel it keeps its
                ' previous value.
                Me.TxtQtyPack.Text = _frm.ItemCount
            End If
            _frm.Dispose()

        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub LinkLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LnkCantidad.Click
        Try

            ScanSerialCodes()

        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' There is no Try here, so exceptions reach the message box in LinkLabel1_Click.
    ''' </summary>
    Private Sub ScanSerialCodes()
        Dim _frm = New InboundOrderSerialNumbersFrm(SerialNumbers, _Definitions.SchemaInfoSNP, Me.LblSku.Text, Nothing, PickingLine.MaiSku)
        Dim _result = _frm.ShowDialog
        ' Only an OK close replaces SerialNumbers, sets the quantity to the new count and saves;
        ' any other result leaves all three untouched.
        If _frm.DialogResult = Windows.Forms.DialogResult.OK Then
            SerialNumbers = _result
            TxtQtyPack.Text = SerialNumbers.Count
            Save()
        End If
    End Sub
#End Region

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        Try
            Me.Save()

        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub LblLotValue_ParentChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

End Class
