''' <summary>
''' Names two role strings as shared fields that can be reassigned.
''' </summary>
Public Class Role
    Public Shared ADMINISTRADOR As String = "administrador"
    Public Shared SINCRONIZACION As String = "sync"
End Class
