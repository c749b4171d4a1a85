''' <summary>
''' Shows the post-login main menu: a grid of eight image buttons, each opening another screen, plus
''' a logout menu item. The Load handler places the buttons in placement order on a grid `columns`
''' wide and numbers them through `Tag`. The form-level KeyDown handler uses those numbers,
''' `columns` and the final `count` to move focus. Each button's Click and Enter-key KeyUp share one
''' action method. Most actions reuse a form cached in `_Definitions`, creating it on first use.
''' Logout confirms, notifies the mobile service and returns to the index form.
''' </summary>
Public Class MainMenuFrm
    Public buttons As New List(Of ImageButton)
    Public WithEvents BtnTareas As ImageButton
    Public WithEvents BtnFunciones As ImageButton
    Public WithEvents BtnConsultas As ImageButton
    Public WithEvents BtnSincronizacion As ImageButton
    Public WithEvents BtnConfiguracion As ImageButton
    Public WithEvents BtnActualizacion As ImageButton
    Public WithEvents BtnAyuda As ImageButton
    Public WithEvents BtnChangePassword As ImageButton

    ''' <summary>
    ''' Grid width in buttons, shared by layout and arrow-key navigation; the Load font choice only
    ''' has cases for 4 and 3, and any other value falls to 9 pt.
    ''' </summary>
    Dim columns As Double = 3
    ''' <summary>
    ''' Number of buttons placed; Load leaves it at 8, and KeyDown uses it as the highest `Tag` that
    ''' Down may reach.
    ''' </summary>
    Dim count As Double

    ''' <summary>
    ''' `SetResources` must run after `InitializeComponent`, because it writes to designer-created
    ''' controls that do not exist before that call.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        SetResources()
    End Sub

    ''' <summary>
    ''' Called from outside after login rather than from the constructor, because the context user
    ''' is only known by then; the role step runs after the user label is set.
    ''' </summary>
    Public Sub Initialize()
        LblCurrentUser.Text = _Definitions.ctx.TscUser.UsrName
        Me.ApplyRole()
    End Sub

    ''' <summary>
    ''' Fills the window, title and logout captions from the localized string resources.
    ''' </summary>
    Private Sub SetResources()
        Me.Text = My.Resources.MobileLang.AppName

        LblTitle.Text = My.Resources.MobileLang.MainMenuFrmTitleLbl

        MILogout.Text = My.Resources.MobileLang.AppLogoutBtn
    End Sub

    ''' <summary>
    ''' Extension point called by `Initialize`; its body is empty, so every button keeps the enabled
    ''' state it was created with.
    ''' </summary>
    Public Sub ApplyRole()
    End Sub

    Private Sub MainMenuFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim margin As Double = 3
        Dim fontButtons As Font

        ' Width splits the display into `columns` equal slots minus the margin, and height is 0.68
        ' of the slot width minus 2. For a 240-pixel display this gives 77 by 52.4; the `Size`
        ' constructor converts to whole pixels (77 by 52), while the row step below still uses
        ' 52.4.
        Dim widthButton As Double = ((Device.widthDisplay / columns) - margin)
        Dim heightButton As Double = (Device.widthDisplay / columns * 0.68) - 2
        Dim sizeButtons As New Size(widthButton, heightButton)

        Dim startMargin As Double = 2
        ' Buttons start directly under the top panel, so changing that panel's height moves the
        ' whole grid.
        Dim startY = Me.PanelSuperior.Location.Y + Me.PanelSuperior.Size.Height
        Dim locationButton As Point

        ' `count` is the slot index for the next button: x = (count Mod columns) * (width + 1.5) +
        ' 1.5 + 2, y = Floor(count / columns) * (height + 2) + 1 + startY. With 77 by 52.4, the
        ' fifth button (count 4) lands in column 1, row 1, at x 82 and y startY + 55.4.
        count = 0
        Select Case columns
            Case 4
                fontButtons = New Font(FontFamily.GenericSansSerif, 7, FontStyle.Bold)
            Case 3
                fontButtons = New Font(FontFamily.GenericSansSerif, 8, FontStyle.Bold)
            Case Else
                fontButtons = New Font(FontFamily.GenericSansSerif, 9, FontStyle.Bold)
        End Select

        'BtnTareas
        locationButton = New Point((count Mod columns) * (widthButton + (margin / 2)) + (margin / 2) + startMargin, Math.Floor(count / columns) * (heightButton + 2) + (2 / 2) + startY)
        ' Each button repeats the same four steps: compute the location from `count`, create the
        ' button, set `Tag` to count + 1, add it to the form, then increment `count`. Reordering
        ' these blocks changes both grid position and arrow-key neighbours.
        BtnTareas = New ImageButton(sizeButtons, locationButton, My.Resources.MobileLang.MainMenuFrmTasksButton, True, fontButtons, "DalvoDex.Task_Enabled.jpg", "DalvoDex.Task_Disabled.jpg")
        ' Tag must stay equal to the button's position in placement order, because Up and Down in
        ' MainMenuFrm_KeyDown find neighbours by adding or subtracting columns from it.
        BtnTareas.Tag = count + 1
        Me.Controls.Add(BtnTareas)
        BtnTareas.Parent = Me
        count += 1

        'BtnFunciones
        locationButton = New Point((count Mod columns) * (widthButton + (margin / 2)) + (margin / 2) + startMargin, Math.Floor(count / columns) * (heightButton + 2) + (2 / 2) + startY)
        BtnFunciones = New ImageButton(sizeButtons, locationButton, My.Resources.MobileLang.MainMenuFrmFunctionsButton, True, fontButtons, "DalvoDex.ProgramGroup_Enabled.jpg", "DalvoDex.ProgramGroup_Disabled.jpg")
        BtnFunciones.Tag = count + 1
        Me.Controls.Add(BtnFunciones)
        BtnFunciones.Parent = Me
        count += 1

        'BtnConsultas
        locationButton = New Point((count Mod columns) * (widthButton + (margin / 2)) + (margin / 2) + startMargin, Math.Floor(count / columns) * (heightButton + 2) + (2 / 2) + startY)
        BtnConsultas = New ImageButton(sizeButtons, locationButton, My.Resources.MobileLang.MainMenuFrmQueriesButton, True, fontButtons, "DalvoDex.ProgramGroup_Enabled.jpg", "DalvoDex.ProgramGroup_Disabled.jpg")
        BtnConsultas.Tag = count + 1
        Me.Controls.Add(BtnConsultas)
        BtnConsultas.Parent = Me
        count += 1

        'BtnSincronizacion
        locationButton = New Point((count Mod columns) * (widthButton + (margin / 2)) + (margin / 2) + startMargin, Math.Floor(count / columns) * (heightButton + 2) + (2 / 2) + startY)
        BtnSincronizacion = New ImageButton(sizeButtons, locationButton, My.Resources.MobileLang.MainMenuFrmSyncButton, True, fontButtons, "DalvoDex.Sync_Enabled.jpg", "DalvoDex.Sync_Disabled.jpg")
        BtnSincronizacion.Tag = count + 1
        Me.Controls.Add(BtnSincronizacion)
        BtnSincronizacion.Parent = Me
        count += 1

        'BtnConfiguracion
        locationButton = New Point((count Mod columns) * (widthButton + (margin / 2)) + (margin / 2) + startMargin, Math.Floor(count / columns) * (heightButton + 2) + (2 / 2) + startY)
        BtnConfiguracion = New ImageButton(sizeButtons, locationButton, My.Resources.MobileLang.MainMenuFrmConfigButton, True, fontButtons, "DalvoDex.Options_Enabled.jpg", "DalvoDex.Options_Disabled.jpg")
        BtnConfiguracion.Tag = count + 1
        Me.Controls.Add(BtnConfiguracion)
        BtnConfiguracion.Parent = Me
        count += 1

        'BtnActualizacion
        locationButton = New Point((count Mod columns) * (widthButton + (margin / 2)) + (margin / 2) + startMargin, Math.Floor(count / columns) * (heightButton + 2) + (2 / 2) + startY)
        BtnActualizacion = New ImageButton(sizeButtons, locationButton, My.Resources.MobileLang.MainMenuFrmUpdateButton, True, fontButtons, "DalvoDex.Update_Enabled.jpg", "DalvoDex.Update_Disabled.jpg")
        BtnActualizacion.Tag = count + 1
        Me.Controls.Add(BtnActualizacion)
        BtnActualizacion.Parent = Me
        count += 1

        'BtnAyuda
        locationButton = New Point((count Mod columns) * (widthButton + (margin / 2)) + (margin / 2) + startMargin, Math.Floor(count / columns) * (heightButton + 2) + (2 / 2) + startY)
        BtnAyuda = New ImageButton(sizeButtons, locationButton, My.Resources.MobileLang.MainMenuFrmHelpButton, True, fontButtons, "DalvoDex.Help_Enabled.jpg", "DalvoDex.Help_Disabled.jpg")
        BtnAyuda.Tag = count + 1
        Me.Controls.Add(BtnAyuda)
        BtnAyuda.Parent = Me
        count += 1

        'BtnChangePassword
        locationButton = New Point((count Mod columns) * (widthButton + (margin / 2)) + (margin / 2) + startMargin, Math.Floor(count / columns) * (heightButton + 2) + (2 / 2) + startY)
        ' Unlike the other buttons, which name embedded image resources, this one passes the same
        ' resource image for both its enabled and disabled looks.
        BtnChangePassword = New ImageButton(sizeButtons, locationButton, My.Resources.MobileLang.ChangePasswordFrmButton, True, fontButtons, My.Resources.Resources.keys, My.Resources.Resources.keys)
        BtnChangePassword.Tag = count + 1
        Me.Controls.Add(BtnChangePassword)
        BtnChangePassword.Parent = Me
        ' After this increment `count` is 8, so with 3 columns the grid has rows of 3, 3 and 2.
        count += 1
    End Sub

#Region "Menu Action"

    ''' <summary>
    ''' Returns to the login form: it clears the password box first so the next user must type it
    ''' again, shows and raises that form, then hides this menu without closing it.
    ''' </summary>
    Private Sub BackForm_Action()
        _Definitions._IndexFrm.TxtPassword.Text = ""
        _Definitions._IndexFrm.Show()
        _Definitions._IndexFrm.BringToFront()
        Me.Hide()
    End Sub

    Private Sub MICerrarSesion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MILogout.Click


        Try
            ' The default button is the second (No), so pressing Enter on the prompt does not log
            ' out.
            Dim questionForm As DialogResult = MessageBox.Show(My.Resources.MobileLang.MainMenuFrmLogoutQuestionMessage, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
            If questionForm = Windows.Forms.DialogResult.Yes Then
                ' The service logout runs before the menu is left. If it throws, the catch below
                ' shows the message and the user stays on the menu, still logged in locally.
                _Definitions.ServiceMobile.Logout(_Definitions.ctx.TscUser.UsrName, _Definitions.ctx.TmtDepot.DptId, _Definitions.ctx.TmtOwner.OwnId, _Definitions._IndexFrm.Uid, DalvoDex._Update.cabVersion)
                BackForm_Action()
            End If
        Catch ex As Exception
            ' Catches failures from both the service call and the navigation, and shows only the
            ' exception text.
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try

    End Sub


#End Region

#Region "Button Action"

#Region "Button Tareas"
    ''' <summary>
    ''' Creates the tasks form once and keeps it in `_Definitions` for reuse. Every later press
    ''' shows the same instance and calls `Initialize` again, so that method must cope with repeated
    ''' calls. The other buttons except Configuration follow this same show, refresh, initialize and
    ''' raise order.
    ''' </summary>
    Private Sub FrmTareas_Action()
        If _Definitions._TasksFrm Is Nothing Then
            _Definitions._TasksFrm = New TasksFrm
        End If
        _Definitions._TasksFrm.Show()
        _Definitions._TasksFrm.Refresh()
        _Definitions._TasksFrm.Initialize()
        _Definitions._TasksFrm.BringToFront()
    End Sub

    Private Sub btnTareas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTareas.Click
        FrmTareas_Action()
    End Sub

    Private Sub BtnTareas_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtnTareas.KeyUp
        ' Key code 13 is Enter. The action fires on key release, so the Enter press that brought
        ' focus here does not trigger it.
        If e.KeyCode = 13 Then
            FrmTareas_Action()
        Else

        End If
    End Sub

    ''' <summary>
    ''' Handles both GotFocus and LostFocus so the button repaints whenever focus enters or leaves
    ''' it.
    ''' </summary>
    Private Sub BtnTareas_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnTareas.GotFocus, BtnTareas.LostFocus
        BtnTareas.Invalidate()
    End Sub
#End Region

#Region "Button Funciones"
    ''' <summary>
    ''' Same cached-form pattern as the tasks button, using `_Definitions._FuntionsMenuFrm`.
    ''' </summary>
    Private Sub FrmMenuFunciones_Action()
        If _Definitions._FuntionsMenuFrm Is Nothing Then
            _Definitions._FuntionsMenuFrm = New FuntionsMenuFrm
        End If
        _Definitions._FuntionsMenuFrm.Show()
        _Definitions._FuntionsMenuFrm.Refresh()
        _Definitions._FuntionsMenuFrm.Initialize()
        _Definitions._FuntionsMenuFrm.BringToFront()
    End Sub

    Private Sub BtnFunciones_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFunciones.Click
        FrmMenuFunciones_Action()
    End Sub

    Private Sub BtnFunciones_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtnFunciones.KeyUp
        If e.KeyCode = 13 Then
            FrmMenuFunciones_Action()
        Else

        End If
    End Sub

    Private Sub BtnFunciones_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnFunciones.GotFocus, BtnFunciones.LostFocus
        BtnFunciones.Invalidate()
    End Sub
#End Region

#Region "Button Consultas"
    ''' <summary>
    ''' Same cached-form pattern, using `_Definitions._QueriesMenuFrm`.
    ''' </summary>
    Private Sub BtnConsultas_Action()
        If _Definitions._QueriesMenuFrm Is Nothing Then
            _Definitions._QueriesMenuFrm = New QueriesMenuFrm
        End If
        _Definitions._QueriesMenuFrm.Show()
        _Definitions._QueriesMenuFrm.Refresh()
        _Definitions._QueriesMenuFrm.Initialize()
        _Definitions._QueriesMenuFrm.BringToFront()
    End Sub

    Private Sub BtnConsultas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnConsultas.Click
        BtnConsultas_Action()
    End Sub

    Private Sub BtnConsultas_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtnConsultas.KeyUp
        If e.KeyCode = 13 Then
            BtnConsultas_Action()
        Else

        End If
    End Sub

    Private Sub BtnConsultas_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnConsultas.GotFocus, BtnConsultas.LostFocus
        BtnConsultas.Invalidate()
    End Sub
#End Region

#Region "Button Sincronizacion"

    ''' <summary>
    ''' Same cached-form pattern, using `_Definitions._SyncFrm`.
    ''' </summary>
    Private Sub FrmSync_Action()
        If _Definitions._SyncFrm Is Nothing Then
            _Definitions._SyncFrm = New SyncFrm
        End If
        _Definitions._SyncFrm.Show()
        _Definitions._SyncFrm.Refresh()
        _Definitions._SyncFrm.Initialize()
        _Definitions._SyncFrm.BringToFront()
    End Sub

    Private Sub BtnSincronizacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSincronizacion.Click
        FrmSync_Action()
    End Sub

    Private Sub BtnSincronizacion_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtnSincronizacion.KeyUp
        If e.KeyCode = 13 Then
            FrmSync_Action()
        Else

        End If
    End Sub

    Private Sub BtnSincronizacion_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSincronizacion.GotFocus, BtnSincronizacion.LostFocus
        BtnSincronizacion.Invalidate()
    End Sub
#End Region

#Region "Button Configuracion"
    ''' <summary>
    ''' Unlike the other actions, this builds a fresh options form on every press and shows it
    ''' modally. Control returns here only after that form closes, so this menu cannot be used
    ''' meanwhile.
    ''' </summary>
    Private Sub FrmOptions_Action()

        _Definitions._frmOptions = New OptionsFrm()
        _Definitions._frmOptions.Initialize(False)
        _Definitions._frmOptions.ShowDialog()
    End Sub

    Private Sub btnOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnConfiguracion.Click
        FrmOptions_Action()
    End Sub

    Private Sub BtnOptions_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtnConfiguracion.KeyUp
        If e.KeyCode = 13 Then
            FrmOptions_Action()
        Else

        End If
    End Sub

    Private Sub BtnConfiguracion_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnConfiguracion.GotFocus, BtnConfiguracion.LostFocus
        BtnConfiguracion.Invalidate()
    End Sub
#End Region

#Region "Button Actualizacion"
    ''' <summary>
    ''' Same cached-form pattern, using `_Definitions._UpdateFrm`.
    ''' </summary>
    Private Sub FrmUpdate_Action()
        If _Definitions._UpdateFrm Is Nothing Then
            _Definitions._UpdateFrm = New UpdateFrm
        End If
        _Definitions._UpdateFrm.Show()
        _Definitions._UpdateFrm.Refresh()
        _Definitions._UpdateFrm.Initialize()
        _Definitions._UpdateFrm.BringToFront()
    End Sub

    Private Sub BtnActualizacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnActualizacion.Click
        FrmUpdate_Action()
    End Sub

    Private Sub BtnActualizacion_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtnActualizacion.KeyUp
        If e.KeyCode = 13 Then
            FrmUpdate_Action()
        Else

        End If
    End Sub

    Private Sub BtnActualizacion_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnActualizacion.GotFocus, BtnActualizacion.LostFocus
        BtnActualizacion.Invalidate()
    End Sub
#End Region

#Region "Button Ayuda"
    ''' <summary>
    ''' Same cached-form pattern, using `_Definitions._HelpFrm`.
    ''' </summary>
    Private Sub FrmHelp_Action()
        If _Definitions._HelpFrm Is Nothing Then
            _Definitions._HelpFrm = New HelpFrm
        End If
        _Definitions._HelpFrm.Show()
        _Definitions._HelpFrm.Refresh()
        _Definitions._HelpFrm.Initialize()
        _Definitions._HelpFrm.BringToFront()
    End Sub

    Private Sub BtnAyuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAyuda.Click
        FrmHelp_Action()
    End Sub

    Private Sub BtnAyuda_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtnAyuda.KeyUp
        If e.KeyCode = 13 Then
            FrmHelp_Action()
        Else

        End If
    End Sub

    Private Sub BtnAyuda_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnAyuda.GotFocus, BtnAyuda.LostFocus
        BtnAyuda.Invalidate()
    End Sub
#End Region

#Region "Button ChangePassword"

    ''' <summary>
    ''' Same cached-form pattern, using `_Definitions._ChangePasswordFrm`.
    ''' </summary>
    Private Sub FrmChangePassword_Action()
        If _Definitions._ChangePasswordFrm Is Nothing Then
            _Definitions._ChangePasswordFrm = New ChangePasswordFrm
        End If
        _Definitions._ChangePasswordFrm.Show()
        _Definitions._ChangePasswordFrm.Refresh()
        _Definitions._ChangePasswordFrm.Initialize()
        _Definitions._ChangePasswordFrm.BringToFront()
    End Sub

    Private Sub BtnChangePassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnChangePassword.Click
        FrmChangePassword_Action()
    End Sub

    Private Sub BBtnChangePassword_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtnChangePassword.KeyUp
        If e.KeyCode = 13 Then
            FrmChangePassword_Action()
        Else

        End If
    End Sub

    Private Sub BtnChangePassword_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnChangePassword.GotFocus, BtnChangePassword.LostFocus
        BtnChangePassword.Invalidate()
    End Sub


#End Region

#End Region

    ''' <summary>
    ''' Handles arrow keys for the first focused control found. Left and Right step through the tab
    ''' order, wrapping at the ends. Up and Down jump one grid row by adding or subtracting
    ''' `columns` from `Tag`. For example, with 3 columns, Tag 5 goes Up to 2 and Down to 8. From
    ''' Tag 6, Down is ignored because 9 exceeds `count`.
    ''' </summary>
    Private Sub MainMenuFrm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' The focused control is repainted before focus moves, so it can redraw its unfocused
        ' look.
        For Each ctrl As Control In Me.Controls
            If ctrl.Focused = True Then
                ctrl.Invalidate()
                If e.KeyCode = Keys.Left Then
                    Me.SelectNextControl(ctrl, False, True, True, True)
                End If
                If e.KeyCode = Keys.Right Then
                    Me.SelectNextControl(ctrl, True, True, True, True)
                End If
                ' `Tag` is an Object here, so the subtraction and the comparisons are late-bound
                ' against the numeric tags set in Load.
                If e.KeyCode = Keys.Up And (ctrl.Tag - columns) > 0 Then
                    For Each ctrlFocus As Control In Me.Controls
                        If ctrlFocus.GetType().Name = "ImageButton" And ctrlFocus.Tag = ctrl.Tag - columns Then
                            ' A disabled target stops navigation: focus stays where it is and the
                            ' method returns without reaching the collection call below.
                            If ctrlFocus.Enabled = False Then
                                Return
                            Else
                                ctrlFocus.Focus()
                                Exit For
                            End If
                        End If
                    Next
                End If
                ' The upper bound is the final `count`, so Down from the last row, or into a
                ' missing slot of the short row, does nothing.
                If e.KeyCode = Keys.Down And (ctrl.Tag + columns) <= count Then
                    For Each ctrlFocus As Control In Me.Controls
                        If ctrlFocus.GetType().Name = "ImageButton" And ctrlFocus.Tag = ctrl.Tag + columns Then
                            If ctrlFocus.Enabled = False Then
                                Return
                            Else
                                ctrlFocus.Focus()
                                Exit For
                            End If
                        End If
                    Next
                End If
                ' Forces a garbage collection after each handled key on a focused control, and
                ' then stops looking at further controls.
                GC.Collect()
                Return
            End If
        Next
    End Sub

End Class
