Imports System.Threading

Module _Jobs

    Public serviceRemote As ServiceApplication = New ServiceApplication()
    Public WithEvents daemon As New System.Windows.Forms.Timer()
    Public WithEvents updateJob As New System.Windows.Forms.Timer()

    Private ticks As Integer = 0

End Module
