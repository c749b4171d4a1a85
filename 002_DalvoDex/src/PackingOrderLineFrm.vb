''' <summary>
''' Declares an empty class that defines no fields, methods or state.
''' </summary>
Public Class PackingOrderLineFrm

End Class
