Imports System.Windows.Forms
Imports System.Xml.Serialization
Imports Microsoft.Win32

''' <summary>
''' Holds one local and one remote service for startup settings, key navigation, exit, update checks
''' and sending counts.
''' </summary>
Public Class ServiceApplication

    Private ServiceLocal As ServiceLocal
    Private ServiceRemote As ServiceRemote

#Region "Conctructor"

    Public Sub New()
        ServiceLocal = New ServiceLocal
        ServiceRemote = New ServiceRemote
    End Sub

#End Region

#Region "Init App"

    ''' <summary>
    ''' Order matters: settings are read before the proxy is built, and the timers are enabled last
    ''' so their first tick sees both.
    ''' </summary>
    Public Sub InitApplication()

        'Registry editions
        Dim OpenKey As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\\DalvoDex", True)
        If OpenKey Is Nothing Then
            'Creating the dalvodex key
            OpenKey = Registry.CurrentUser.CreateSubKey("SOFTWARE\\DalvoDex")
        End If
        OpenKey.Close()
        OpenKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\\DalvoDex", True)
        ' Each default applies only when that value name is missing from the key.
        _Definitions.UseProxy = OpenKey.GetValue("UseProxy", False)
        _Definitions.ProxyUrl = OpenKey.GetValue("ProxyUrl", "203.0.113.200")
        _Definitions.ProxyPort = OpenKey.GetValue("ProxyPort", "8080")
        _Definitions.ProxyUser = OpenKey.GetValue("ProxyUser", "")
        _Definitions.ProxyPass = OpenKey.GetValue("ProxyPass", "")
        _Definitions.WorkOffline = OpenKey.GetValue("WorkOffline", False)
        _Definitions.SendDataOnline = OpenKey.GetValue("SendDataOnline", False)
        ' Default is a JSON array describing one field, Serial, with AllowNull "N".
        _Definitions.SchemaInfoSN = OpenKey.GetValue("SchemaInfoSN", "[{""Name"":""Serial"",""AllowNull"":""N""}]")
        _Definitions.SchemaInfoSNP = OpenKey.GetValue("SchemaInfoSNP", "[{""Name"":""Serial"",""AllowNull"":""N""}]")
        OpenKey.Close()

        ' Queries get a shorter timeout than other calls, 10000 against 60000.
        _Definitions.WSAttempts = 3
        'Initialize default timeout parameters for the calls in order to WS
        _Definitions.WSTimeOutDefault = 60000
        _Definitions.WSTimeOutQueries = 10000

        'Configurar el Proxy con la direccion LAN del host web
        If Not _Definitions.ProxyUrl = Nothing And Not _Definitions.ProxyPort = Nothing Then
            _Definitions.WebProxy = New System.Net.WebProxy(_Definitions.ProxyUrl, _Definitions.ProxyPort)
            'Configurar las credenciales para la conexion 
            Dim wpCredentials As System.Net.ICredentials = New System.Net.NetworkCredential(_Definitions.ProxyUser, _Definitions.ProxyPass)
            _Definitions.WebProxy.Credentials = wpCredentials
        End If

        'Actualizar base sqlite en caso de no existir,
        Excepciones.InitExcepciones()

        ' Lets queued UI messages run before the jobs start.
        Application.DoEvents()

        'JOBS init
        '---------------------------------------
        _Jobs.daemon.Interval = 1000
        ' Enabled after all settings and the proxy are in place.
        _Jobs.daemon.Enabled = True

        'Updates
        '---------------------------------------
        _Jobs.updateJob.Interval = 1000
        _Jobs.updateJob.Enabled = True

    End Sub

#End Region

#Region "SelectNextControlFocusable"

    ''' <summary>
    ''' Returns True as soon as a control in the collection has focus, whatever the key; it returns
    ''' False when none does. Only direct children are checked.
    ''' </summary>
    Public Function SelectNextControlFocusable(ByRef frm As Form, ByRef controls As Control.ControlCollection, ByRef openControl As Boolean, ByRef e As KeyEventArgs) As Boolean

        For Each cntrl As Control In controls
            If cntrl.Focused Then
                ''Cuando es combo o dtp y se presiona enter para recorrer la lista con las teclas de direccion
                If cntrl.GetType.Name = "ComboBox" Or cntrl.GetType.Name = "DateTimePicker" Then
                    If e.KeyCode = Keys.Enter Then
                        ' Enter flips openControl; while it is True, Up and Down are left to the
                        ' open list.
                        If openControl Then
                            openControl = False
                        Else
                            openControl = True
                        End If
                    End If
                End If
                'en caso de presionar arriba hacia atras
                If e.KeyCode = Keys.Up And Not openControl And Not cntrl.GetType.Name = "DataGrid" Then
                    ' Arguments are backward, include controls without TabStop, search nested
                    ' controls, and wrap around.
                    frm.SelectNextControl(cntrl, False, False, True, True)
                    ' Marks the arrow as used so the focused control does not also act on it.
                    e.Handled = True
                End If
                ''en caso de presionar abajo hacia adelante
                If e.KeyCode = Keys.Down And Not openControl And Not cntrl.GetType.Name = "DataGrid" Then
                    frm.SelectNextControl(cntrl, True, False, True, True)
                    e.Handled = True
                End If
                Return True
            End If
        Next
        Return False
    End Function

#End Region

#Region "Exit Forms"

    ''' <summary>
    ''' Closes every tracked form whose Name differs from o.Name, then o, then ends the application;
    ''' a form sharing o's Name is left to Application.Exit.
    ''' </summary>
    Public Shared Sub ForceExit(ByRef o As Form)
        'Prepare forms to force exit
        If Not _Definitions._HelpFrm Is Nothing Then
            If Not _Definitions._HelpFrm.Name = o.Name Then
                _Definitions._HelpFrm.Close()
            End If
        End If
        If Not _Definitions._UpdateFrm Is Nothing Then
            If Not _Definitions._UpdateFrm.Name = o.Name Then
                _Definitions._UpdateFrm.Close()
            End If
        End If
        If Not _Definitions._frmOptions Is Nothing Then
            If Not _Definitions._frmOptions.Name = o.Name Then
                _Definitions._frmOptions.Close()
            End If
        End If
        If Not _Definitions._MainMenuFrm Is Nothing Then
            If Not _Definitions._MainMenuFrm.Name = o.Name Then
                _Definitions._MainMenuFrm.Close()
            End If
        End If
        If Not _Definitions._TasksFrm Is Nothing Then
            If Not _Definitions._TasksFrm.Name = o.Name Then
                _Definitions._TasksFrm.Close()
            End If
        End If
        If Not SyncFrm Is Nothing Then
            If Not SyncFrm.Name = o.Name Then
                SyncFrm.Close()
            End If
        End If

        'cerrar index

        If Not _Definitions._IndexFrm Is Nothing Then
            If Not _Definitions._IndexFrm.Name = o.Name Then
                _Definitions._IndexFrm.Close()
            End If
        End If
        'Force exit into current form
        o.Close()
        'Force exit into all forms
        Application.Exit()
    End Sub

#End Region

#Region "ConsultarActualizaciones"

    Public Sub ConsultarActualizaciones()
        Try

            ' Must run first: the repository URL below is built from the cabVersion it sets.
            _Update.GetInfoNodesHttp()

            _Update.Url = ServiceRemote.getRepositoryURL(_Update.cabVersion)
            ' If any step throws, actualizacion keeps its previous value and the error is only
            ' logged.
            _Definitions.actualizacion = _Update.GetInfoUpdateFtp()


        Catch ex As Exception
            System.Diagnostics.Debug.WriteLine(ex.Message)

        End Try
    End Sub

#End Region

#Region "SendData"

    ''' <summary>
    ''' Sends every pending count to the server, for the signed-in owner and depot, and marks it with state "S".
    ''' </summary>
    Public Sub SendData()

        Try
            Dim oLpnID As Long
            'sent counts
            For Each i As TinInventoryCountsEO In ServiceLocal.TinInventoryCountsGetPendingList
                oLpnID = 0
                If i.INVC_LPN_ID.HasValue Then
                    oLpnID = i.INVC_LPN_ID.Value
                End If
                ' An exception here ends the loop; counts already sent stay "S" and the rest
                ' keep their state until the next call.
                ServiceRemote.CreateInventoryCount(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, i.INVC_TASK_ID, i.INVC_LOCATION_TYPE,
                    i.INVC_LOCATION_ID, oLpnID, i.INVC_ITEM_ID, i.INVC_QTY, "", "", "", 0, "", 0, "", i.INVC_CREATED_BY, 0)
                ServiceLocal.InventoryCountChangeState(i.INVC_ID, "S")
            Next
        Catch ex As Exception
            System.Diagnostics.Debug.WriteLine(ex.Message)
        End Try
    End Sub

#End Region


End Class
