' Holds its own DalvodexAMService instance but declares no methods that use it.
Imports DalvoDex.BrireRa

Public Class TobOutboundOrdersDao

    Private DalvodexAMService As New DalvodexAMService


End Class
