''' <summary>
''' Creates an instance whose constructor sets no state and performs no work.
''' </summary>
Public Class Test1
    Public Sub New()
        Dim ua As String
    End Sub
End Class
