' Stand-in for the handheld's clock, which the login sets from the server's time (DateString and
' TimeString in ServiceRemote). The device is not rebuilt: the value set is kept here, and this
' machine's clock is never changed. Compiled into DalvoDex, where these names bind before
' Microsoft.VisualBasic's.
Module DeviceClock
    Public Property DateString As String = Microsoft.VisualBasic.DateString
    Public Property TimeString As String = Microsoft.VisualBasic.TimeString
End Module
