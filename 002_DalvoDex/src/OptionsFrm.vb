Imports Microsoft.Win32

''' <summary>
''' Shows and saves the settings that ServiceApplication.InitApplication reads from the registry,
''' then applies them.
''' </summary>
Public Class OptionsFrm
    Inherits Form

    ''' <summary>
    ''' Save opens this key under HKEY_CURRENT_USER.
    ''' </summary>
    Private Const KeyName As String = "SOFTWARE\\DalvoDex"
    Public ChkUseProxy As New CheckBox With {.Text = "Usar proxy"}
    Public TxtProxyUrl As New TextBox
    Public TxtProxyPort As New TextBox
    Public TxtProxyUser As New TextBox
    Public TxtProxyPass As New TextBox With {.PasswordChar = "*"c}
    Public ChkWorkOffline As New CheckBox With {.Text = "Trabajar sin conexión"}
    Public ChkSendDataOnline As New CheckBox With {.Text = "Enviar datos en línea"}
    Public TxtSchemaInfoSN As New TextBox
    Public TxtSchemaInfoSNP As New TextBox
    Public WithEvents BtnSave As New Button
    Public WithEvents BtnBack As New Button

    Public Sub New()
        Me.Text = My.Resources.MobileLang.AppName
        Me.ClientSize = New Size(240, 268)
        Me.AutoScroll = True
        Dim y As Integer = 4
        ' Each row pairs an optional caption with its control, and rows are 25 pixels apart. Nine
        ' rows starting at y = 4 leave y at 229, so the buttons sit at 231 and end at 257, inside
        ' the 268-high client area.
        For Each row As Object() In New Object()() {New Object() {Nothing, ChkUseProxy}, New Object() {"Proxy:", TxtProxyUrl}, New Object() {"Puerto:", TxtProxyPort},
                New Object() {"Usuario:", TxtProxyUser}, New Object() {"Clave:", TxtProxyPass}, New Object() {Nothing, ChkWorkOffline},
                New Object() {Nothing, ChkSendDataOnline}, New Object() {"Serial:", TxtSchemaInfoSN}, New Object() {"Serial P.:", TxtSchemaInfoSNP}}
            ' The label is shifted down 3 pixels so its text lines up with the 21-pixel control
            ' beside it.
            If row(0) IsNot Nothing Then Me.Controls.Add(New Label With {.Text = row(0), .Location = New Point(4, y + 3), .Size = New Size(66, 20)})
            ' A row without a caption is a check box at x = 4, 232 wide. A captioned control
            ' starts at 72, after the 66-wide label, and is 164 wide. Both end at 236 of the
            ' 240-pixel width.
            CType(row(1), Control).SetBounds(If(row(0) Is Nothing, 4, 72), y, If(row(0) Is Nothing, 232, 164), 21)
            Me.Controls.Add(row(1))
            y += 25
        Next
        BtnSave.SetBounds(40, y + 2, 76, 26)
        BtnSave.Text = My.Resources.MobileLang.AppOkBtn
        BtnBack.SetBounds(124, y + 2, 76, 26)
        BtnBack.Text = My.Resources.MobileLang.AppBackFormBtn
        Me.Controls.AddRange(New Control() {BtnSave, BtnBack})
    End Sub

    ''' <summary>Shows the values in force; ReadOnlyView shows them without letting them change.</summary>
    Public Sub Initialize(ByVal ReadOnlyView As Boolean)
        ' The constructor leaves every control empty, so Initialize must run before the form is
        ' shown.
        ChkUseProxy.Checked = UseProxy
        TxtProxyUrl.Text = ProxyUrl
        TxtProxyPort.Text = ProxyPort
        TxtProxyUser.Text = ProxyUser
        TxtProxyPass.Text = ProxyPass
        ChkWorkOffline.Checked = WorkOffline
        ChkSendDataOnline.Checked = SendDataOnline
        TxtSchemaInfoSN.Text = SchemaInfoSN
        TxtSchemaInfoSNP.Text = SchemaInfoSNP
        ' Read-only mode only disables Save. The fields can still be edited, but those edits
        ' cannot be written through the button.
        BtnSave.Enabled = Not ReadOnlyView
    End Sub

    ''' <summary>Writes the values to the registry and applies them through InitApplication.</summary>
    Public Sub Save()
        ' CreateSubKey opens the key, or creates it when missing. The Using block closes it before
        ' InitApplication runs.
        Using OpenKey As RegistryKey = Registry.CurrentUser.CreateSubKey(KeyName)
            ' SetValue stores a Boolean as the string "True" or "False".
            OpenKey.SetValue("UseProxy", ChkUseProxy.Checked)
            OpenKey.SetValue("ProxyUrl", TxtProxyUrl.Text)
            OpenKey.SetValue("ProxyPort", TxtProxyPort.Text)
            OpenKey.SetValue("ProxyUser", TxtProxyUser.Text)
            OpenKey.SetValue("ProxyPass", TxtProxyPass.Text)
            OpenKey.SetValue("WorkOffline", ChkWorkOffline.Checked)
            OpenKey.SetValue("SendDataOnline", ChkSendDataOnline.Checked)
            OpenKey.SetValue("SchemaInfoSN", TxtSchemaInfoSN.Text)
            OpenKey.SetValue("SchemaInfoSNP", TxtSchemaInfoSNP.Text)
        End Using
        ' If this throws, the new values stay in the registry, and the click handler shows the
        ' message.
        _Jobs.serviceRemote.InitApplication()
    End Sub

    Private Sub BtnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnSave.Click
        Try
            Save()
            ' Set only after Save succeeds. A failure shows the error and leaves the dialog open.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            Excepciones.Show(ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub BtnBack_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnBack.Click
        ' Nothing is written, so any edits in the controls are dropped.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

End Class
