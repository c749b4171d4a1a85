''' <summary>
''' Declares the QueryItemFrm_01 class, adding no members, fields or behavior here.
''' </summary>
Public Class QueryItemFrm_01

End Class
