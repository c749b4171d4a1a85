' Holds only a DalvodexAMService instance created at construction and exposes no operations.
Imports DalvoDex.BrireRa
Public Class TlyPlatformsDao
    Private DalvodexAMService As DalvodexAMService

    Sub New()
        DalvodexAMService = New DalvodexAMService
    End Sub
End Class
