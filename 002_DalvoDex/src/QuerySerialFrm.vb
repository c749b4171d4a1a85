' Declared with only the members its callers use, so that the build compiles; its job issue
' fills its behaviour or joins it to an existing form.
Public Class QuerySerialFrm
    Inherits Form

    Public Sub Initialize()
    End Sub
End Class
