''' <summary>
''' Start: sets up the globals the screens read, then shows the login.
''' </summary>
Module Program

    Sub Main()
        CurrentDirectory = Application.StartupPath & IO.Path.DirectorySeparatorChar
        Device.widthDisplay = 240
        ServiceMobile = New ServiceRemote
        _Jobs.serviceRemote.InitApplication()
        HTParameters = New Hashtable
        _IndexFrm = New IndexFrm
        Application.Run(_IndexFrm)
    End Sub

End Module
