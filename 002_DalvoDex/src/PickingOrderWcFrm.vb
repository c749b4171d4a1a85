' Declared with only the members its callers use, so that the build compiles; its job issue
' fills its behaviour or joins it to an existing form.
Public Class PickingOrderWcFrm
    Inherits Form

    Public Sub Initialize(ByVal Task As BrireRa.VmtTasksVo1SDO, ByVal PickingTask As BrireRa.VobPickingTaskVo3SDO)
    End Sub
End Class
