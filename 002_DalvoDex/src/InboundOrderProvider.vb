''' <summary>
''' The provider chosen in InboundOrderProviderFrm: its id and name.
''' </summary>
Public Class InboundOrderProvider
    Public Property Codigo As Long
    Public Property Descripcion As String
End Class
