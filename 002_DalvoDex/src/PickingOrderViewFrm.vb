' Declared with only the members its callers use, so that the build compiles; its job issue
' fills its behaviour or joins it to an existing form.
Public Class PickingOrderViewFrm
    Inherits Form

    Public Sub Initialize(ByVal FrmPadre As Form, ByVal OrderCode As String)
    End Sub
End Class
