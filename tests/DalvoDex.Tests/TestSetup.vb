Imports DalvoDex.BrireRa

' The screens and services share module-level globals, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Sets the app up as Program.Main does, against the stand-in service that build.sh starts on
''' 127.0.0.1.
''' </summary>
Friend Module TestSetup
    Public Const CaliDepot As Long = 101, AndinaOwner As Long = 1001

    Sub UseOutputFolder()
        CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory.TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar
        Device.widthDisplay = 240
        If ServiceMobile Is Nothing Then
            ServiceMobile = New ServiceRemote
            _Jobs.serviceRemote.InitApplication()
            HTParameters = New Hashtable
        End If
    End Sub

    ''' <summary>Raises a key's KeyUp on a control, as a key of the handheld does (Enter unless told).</summary>
    Sub PressKey(ByVal box As Control, Optional ByVal key As Keys = Keys.Enter)
        GetType(Control).GetMethod("OnKeyUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
            Invoke(box, New Object() {New KeyEventArgs(key)})
    End Sub

    ''' <summary>Signs in through the login screen's own Login, as its button does.</summary>
    Sub LogIn(ByVal user As String, ByVal password As String)
        UseOutputFolder()
        Dim index As New IndexFrm
        index.Login(user, password, New TmtDepotsVLSDO With {.DptId = CaliDepot}, New TmtOwnerDepotsVLSDO With {.OwnId = AndinaOwner})
    End Sub
End Module
