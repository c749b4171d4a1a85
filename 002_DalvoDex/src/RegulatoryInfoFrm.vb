' Declared with only the members its callers use, so that the build compiles; its job issue
' fills its behaviour or joins it to an existing form.
Public Class RegulatoryInfoFrm
    Inherits Form

    Public Sub New(ByVal Notices As String, ByVal Task As BrireRa.VmtTasksVo1SDO)
    End Sub
End Class
