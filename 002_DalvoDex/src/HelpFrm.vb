''' <summary>
''' The application's name and version.
''' </summary>
Public Class HelpFrm
    Inherits Form

    Public LblInfo As New Label
    Public WithEvents BtnBack As New Button

    Public Sub New()
        Me.Text = My.Resources.MobileLang.AppName
        Me.ClientSize = New Size(240, 268)
        LblInfo.SetBounds(4, 8, 232, 60)
        BtnBack.SetBounds(82, 72, 76, 26)
        BtnBack.Text = My.Resources.MobileLang.AppBackFormBtn
        Me.Controls.AddRange(New Control() {LblInfo, BtnBack})
    End Sub

    ''' <summary>
    ''' Set here rather than in New, so the label stays empty until a caller invokes Initialize.
    ''' </summary>
    Public Sub Initialize()
        LblInfo.Text = My.Resources.MobileLang.AppName & vbCrLf & "Versión " & _Update.cabVersion
    End Sub

    ''' <summary>
    ''' Hide keeps the instance and its controls, so the same form can be shown again.
    ''' </summary>
    Private Sub BtnBack_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnBack.Click
        Me.Hide()
    End Sub

End Class
