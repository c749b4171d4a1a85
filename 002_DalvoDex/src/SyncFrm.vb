''' <summary>
''' Synchronizes the master lists, the owner's items into the local database, and the pending
''' counts.
''' </summary>
Public Class SyncFrm
    Inherits Form

    Public LblStatus As New Label
    Public ProgressBar1 As New ProgressBar
    Public WithEvents BtnBack As New Button

    Public Sub New()
        Me.Text = My.Resources.MobileLang.AppName
        Me.ClientSize = New Size(240, 268)
        LblStatus.SetBounds(4, 8, 232, 60)
        ProgressBar1.SetBounds(4, 72, 232, 20)
        BtnBack.SetBounds(82, 104, 76, 26)
        BtnBack.Text = My.Resources.MobileLang.AppBackFormBtn
        Me.Controls.AddRange(New Control() {LblStatus, ProgressBar1, BtnBack})
    End Sub

    ''' <summary>
    ''' Steps run in order: server synchronize, fetch the owner's items, write them locally while
    ''' advancing the bar, then send pending data. A failure stops the remaining steps and shows its
    ''' message in the label.
    ''' </summary>
    Public Sub Initialize()
        Try
            Cursor.Current = Cursors.WaitCursor
            LblStatus.Text = My.Resources.MobileLang.MainMenuFrmSyncButton & "..."
            LblStatus.Refresh()
            ServiceMobile.Synchronize()
            ' A Nothing reply becomes an empty array, so the bar maximum and the reported count
            ' are 0.
            Dim items As BrireRa.VmtItemsVo5SDO() = If(ServiceMobile.VmtItemsVo5GetListByOwner(ctx.TmtOwner.OwnId), New BrireRa.VmtItemsVo5SDO() {})
            ProgressBar1.Value = 0
            ' The bar runs from 0 to the item count, and TmtItemsEOSync receives the bar to
            ' advance it.
            ProgressBar1.Maximum = items.Length
            Dim local As New ServiceLocal
            local.TmtItemsEOSync(ctx.TmtOwner.OwnId, items, ProgressBar1)
            _Jobs.serviceRemote.SendData()
            LblStatus.Text = My.Resources.MobileLang.MainMenuFrmSyncButton & ": " & items.Length & " artículos"
        Catch ex As Exception
            LblStatus.Text = Excepciones.GetMessage(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub BtnBack_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnBack.Click
        ' The form is hidden, not closed, so it can be shown again.
        Me.Hide()
    End Sub

End Class
