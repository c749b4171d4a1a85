''' <summary>
''' Asks for one line of text. ShowDialog returns the text, or Nothing when cancelled.
''' </summary>
Public Class InputBoxFrm
    Inherits Form

    ''' <summary>
    ''' Builds a small modal prompt entirely in code: a label, a text box preset to the default
    ''' value and two buttons, with Enter and Escape acting as OK and Cancel through AcceptButton
    ''' and CancelButton.
    ''' </summary>
    Private WithEvents TxtInput As New TextBox
    Private WithEvents OK_Button As New Button
    Private WithEvents Cancel_Button As New Button

    Public Sub New(ByVal title As String, ByVal text As String, ByVal defaultValue As String)
        Me.Text = title
        Me.ClientSize = New Size(240, 268)
        Dim LblText As New Label With {.Text = text, .Location = New Point(4, 20), .Size = New Size(232, 40)}
        TxtInput.SetBounds(4, 64, 232, 21)
        TxtInput.Text = defaultValue
        OK_Button.SetBounds(40, 96, 76, 24)
        OK_Button.Text = My.Resources.MobileLang.AppOkBtn
        Cancel_Button.SetBounds(124, 96, 76, 24)
        Cancel_Button.Text = My.Resources.MobileLang.AppCancelBtn
        Me.Controls.AddRange(New Control() {LblText, TxtInput, OK_Button, Cancel_Button})
        Me.AcceptButton = OK_Button
        Me.CancelButton = Cancel_Button
    End Sub

    ''' <summary>
    ''' Shadows the base ShowDialog so callers get the typed text directly; any result other than
    ''' OK, including closing the window, yields Nothing.
    ''' </summary>
    Public Shadows Function ShowDialog() As String
        If MyBase.ShowDialog() = Windows.Forms.DialogResult.OK Then Return TxtInput.Text
        Return Nothing
    End Function

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK_Button.Click
        ' Setting DialogResult closes the modal form, which ends MyBase.ShowDialog above.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
