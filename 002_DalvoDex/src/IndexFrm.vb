Imports System.IO
Imports DalvoDex.BrireRa

''' <summary>
''' Login. The depot is chosen through the city, plant, depot and owner lists that
''' ServiceRemote.Synchronize keeps in local files; a first start without them synchronizes.
''' </summary>
Public Class IndexFrm
    Inherits Form

    Public WithEvents TxtUser As New TextBox
    Public WithEvents TxtPassword As New TextBox
    Public WithEvents CmbCity As New ComboBox
    Public WithEvents CmbPlant As New ComboBox
    Public WithEvents CmbDepot As New ComboBox
    Public WithEvents CmbOwner As New ComboBox
    Public WithEvents BtnLogin As New Button
    ''' <summary>Terminal id, read from the local UidFile.</summary>
    Public Uid As String
    ''' <summary>
    ''' Each table maps a parent id to its list of children: city id to plants, plant id to depots
    ''' and depot id to owners. The SelectedIndexChanged handlers below use these lookups to fill
    ''' the next combo.
    ''' </summary>
    Private Plants, Depots, Owners As Hashtable

    Public Sub New()
        Me.Text = My.Resources.MobileLang.AppName
        Me.ClientSize = New Size(240, 268)
        ' Each label and control pair goes 28 pixels lower than the one before. With six rows, y
        ' ends at 8 + 6 × 28 = 176, so the login button sits at 180.
        Dim y As Integer = 8
        For Each row As Object() In New Object()() {New Object() {"Usuario:", TxtUser}, New Object() {"Contraseña:", TxtPassword},
                New Object() {"Ciudad:", CmbCity}, New Object() {"Planta:", CmbPlant}, New Object() {"Depósito:", CmbDepot}, New Object() {"Propietario:", CmbOwner}}
            Me.Controls.Add(New Label With {.Text = row(0), .Location = New Point(4, y + 3), .Size = New Size(76, 20)})
            CType(row(1), Control).SetBounds(82, y, 154, 21)
            Me.Controls.Add(row(1))
            y += 28
        Next
        TxtPassword.PasswordChar = "*"c
        For Each cmb As ComboBox In New ComboBox() {CmbCity, CmbPlant, CmbDepot, CmbOwner}
            cmb.DropDownStyle = ComboBoxStyle.DropDownList
        Next
        CmbCity.DisplayMember = "CitName" : CmbPlant.DisplayMember = "PltName"
        CmbDepot.DisplayMember = "DptName" : CmbOwner.DisplayMember = "OwnName"
        BtnLogin.SetBounds(82, y + 4, 100, 26)
        BtnLogin.Text = My.Resources.MobileLang.AppOkBtn
        Me.Controls.Add(BtnLogin)

        Dim UidFile As String = CurrentDirectory & My.Resources.UidFile
        ' A trimmed id from the file takes priority. Without the file, the machine name serves as
        ' the terminal id.
        Uid = If(File.Exists(UidFile), File.ReadAllText(UidFile).Trim(), Environment.MachineName)
        ' Synchronizing happens only when the cities file is missing. A failure is shown and the
        ' constructor carries on, loading the lists from whatever local files exist.
        Try
            If Not File.Exists(CurrentDirectory & My.Resources.TmtCitiesFile) Then ServiceMobile.Synchronize()
        Catch ex As Exception
            Excepciones.Show(ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Plants = ServiceMobile.TmtPlantsGetListLocal()
        Depots = ServiceMobile.TmtDepotsGetListLocal()
        Owners = ServiceMobile.TmtOwnerDepotsGetListLocal()
        ' The city list is bound last because binding can raise SelectedIndexChanged. Its handler
        ' reads Plants and cascades into Depots and Owners, so all three tables must already be
        ' loaded.
        CmbCity.DataSource = ServiceMobile.TmtCitiesGetListLocal()
    End Sub

    Private Sub CmbCity_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CmbCity.SelectedIndexChanged
        ' A city id with no entry in Plants gives Nothing from the Hashtable, which empties the
        ' plant combo. A city whose CitId has no value makes .Value throw.
        If CmbCity.SelectedItem IsNot Nothing Then CmbPlant.DataSource = Plants(CType(CmbCity.SelectedItem, TmtCitiesVLSDO).CitId.Value)
    End Sub

    Private Sub CmbPlant_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CmbPlant.SelectedIndexChanged
        If CmbPlant.SelectedItem IsNot Nothing Then CmbDepot.DataSource = Depots(CType(CmbPlant.SelectedItem, TmtPlantsVLSDO).PltId.Value)
    End Sub

    Private Sub CmbDepot_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CmbDepot.SelectedIndexChanged
        If CmbDepot.SelectedItem IsNot Nothing Then CmbOwner.DataSource = Owners(CType(CmbDepot.SelectedItem, TmtDepotsVLSDO).DptId.Value)
    End Sub

    ' Enter is taken on KeyUp, as the other screens do, so its release does not reach the menu.
    Private Sub TxtPassword_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TxtPassword.KeyUp
        If e.KeyCode = Keys.Enter Then BtnLogin.PerformClick()
    End Sub

    Private Sub BtnLogin_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnLogin.Click
        Try
            Cursor.Current = Cursors.WaitCursor
            ' Any exception from Login skips the menu and leaves this form on screen, as when no
            ' depot or owner is selected.
            Login(TxtUser.Text, TxtPassword.Text, CmbDepot.SelectedItem, CmbOwner.SelectedItem)
            ' The main menu form is created once and reused on later logins. Initialize runs on
            ' every login.
            If _MainMenuFrm Is Nothing Then _MainMenuFrm = New MainMenuFrm
            _MainMenuFrm.Initialize()
            _MainMenuFrm.Show()
            _MainMenuFrm.BringToFront()
            Me.Hide()
        Catch ex As Exception
            Excepciones.Show(ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>Signs in at the service and fills ctx with the user, depot and owner.</summary>
    Public Sub Login(ByVal UName As String, ByVal Password As String, ByVal Depot As TmtDepotsVLSDO, ByVal Owner As TmtOwnerDepotsVLSDO)
        ' The reply is comma-separated, and the user id sits at position LoginValue.UserId.
        Dim reply As String = ServiceMobile.LoginService(UName, ServiceMobile.SHA1Encode(Password), Depot.DptId, Owner.OwnId, Uid, _Update.cabVersion)
        ' A non-numeric user id makes CLng throw before ctx is touched, so the earlier depot and
        ' owner in ctx stay as they were.
        ctx.TscUser = New TscUsersVOSDO With {.UsrId = CLng(reply.Split(","c)(LoginValue.UserId)), .UsrName = UName}
        ctx.TmtDepot = Depot
        ctx.TmtOwner = Owner
    End Sub

End Class
