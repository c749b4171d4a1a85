Imports System.Threading

Module _Jobs

    Public serviceRemote As ServiceApplication = New ServiceApplication()
    Public WithEvents daemon As New System.Windows.Forms.Timer()
    Public WithEvents updateJob As New System.Windows.Forms.Timer()

    Private ticks As Integer = 0

    ' Sends the pending counts while SendDataOnline is set.
    Private Sub daemon_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles daemon.Tick
        If SendDataOnline Then serviceRemote.SendData()
    End Sub

    ' Looks for an update once after start; UpdateFrm shows what it found.
    Private Sub updateJob_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles updateJob.Tick
        updateJob.Enabled = False
        serviceRemote.ConsultarActualizaciones()
    End Sub

End Module
