''' <summary>
''' Shows the regulatory works ("- name" lines) an item needs before it is received on the task.
''' OK goes on with the item; Cancel drops it.
''' </summary>
Public Class RegulatoryInfoFrm
    Inherits Form

    Friend WithEvents LblTitle As New Label
    Friend WithEvents TxtNotices As New TextBox
    Friend WithEvents OK_Button As New Button
    Friend WithEvents Cancel_Button As New Button

    ''' <summary>
    ''' Builds the layout in code for a 240-pixel-wide screen. Task may be Nothing, and then the
    ''' title carries no id.
    ''' </summary>
    Public Sub New(ByVal Notices As String, ByVal Task As BrireRa.VmtTasksVo1SDO)
        Me.Text = My.Resources.MobileLang.AppName
        Me.ClientSize = New Size(240, 268)
        LblTitle.SetBounds(4, 4, 232, 36)
        LblTitle.Font = New Font("Tahoma", 9.0!, FontStyle.Bold)
        ' A task with id 42 gives "Trabajos regulatorios [42]".
        LblTitle.Text = "Trabajos regulatorios" & If(Task Is Nothing, "", " [" & Task.TskId & "]")
        TxtNotices.SetBounds(4, 44, 232, 180)
        TxtNotices.Multiline = True
        TxtNotices.ReadOnly = True
        TxtNotices.ScrollBars = ScrollBars.Vertical
        TxtNotices.Text = Notices
        OK_Button.SetBounds(40, 232, 76, 24)
        OK_Button.Text = My.Resources.MobileLang.AppOkBtn
        Cancel_Button.SetBounds(124, 232, 76, 24)
        Cancel_Button.Text = My.Resources.MobileLang.AppCancelBtn
        Me.Controls.AddRange(New Control() {LblTitle, TxtNotices, OK_Button, Cancel_Button})
        ' Enter and Escape press these buttons, so they end the dialog the same way taps do.
        Me.AcceptButton = OK_Button
        Me.CancelButton = Cancel_Button
    End Sub

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK_Button.Click
        ' Setting DialogResult closes the modal form and returns this result from ShowDialog.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
