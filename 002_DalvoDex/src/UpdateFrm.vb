''' <summary>
''' Shows the update that ServiceApplication.ConsultarActualizaciones found, and downloads it.
''' </summary>
Public Class UpdateFrm
    Inherits Form

    Public LblStatus As New Label
    Public ProgressBar1 As New ProgressBar
    Public WithEvents BtnDownload As New Button
    Public WithEvents BtnBack As New Button

    Public Sub New()
        Me.Text = My.Resources.MobileLang.AppName
        Me.ClientSize = New Size(240, 268)
        LblStatus.SetBounds(4, 8, 232, 60)
        ProgressBar1.SetBounds(4, 72, 232, 20)
        BtnDownload.SetBounds(40, 104, 76, 26)
        BtnDownload.Text = My.Resources.MobileLang.MainMenuFrmUpdateButton
        BtnBack.SetBounds(124, 104, 76, 26)
        BtnBack.Text = My.Resources.MobileLang.AppBackFormBtn
        Me.Controls.AddRange(New Control() {LblStatus, ProgressBar1, BtnDownload, BtnBack})
    End Sub

    ''' <summary>
    ''' Call Initialize before the form is used. It asks _Jobs.serviceRemote for updates and then
    ''' reads actualizacion. When that is Nothing, the download button is disabled, so the user
    ''' cannot start a download with nothing to fetch.
    ''' </summary>
    Public Sub Initialize()
        _Jobs.serviceRemote.ConsultarActualizaciones()
        If actualizacion Is Nothing Then
            LblStatus.Text = "Actualizacion no disponible"
            BtnDownload.Enabled = False
        Else
            ' Name and attributes go on the first line, and estadox goes on the next line after
            ' vbCrLf.
            LblStatus.Text = actualizacion.nombre & " " & actualizacion.atributos & vbCrLf & actualizacion.estadox
            BtnDownload.Enabled = True
        End If
    End Sub

    Private Sub BtnDownload_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnDownload.Click
        Try
            ' The Finally block puts the cursor back whether updateFile returns or throws. A
            ' failure shows only its message and does not leave the click handler.
            Cursor.Current = Cursors.WaitCursor
            _Update.updateFile(actualizacion, ProgressBar1, LblStatus)
        Catch ex As Exception
            Excepciones.Show(ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub BtnBack_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnBack.Click
        ' Hide keeps this instance alive, so it can be shown and initialized again.
        Me.Hide()
    End Sub

End Class
