''' <summary>
''' Builds a menu form of four image buttons, each opening a different query screen, arranged in a
''' grid whose width is set by the columns field. The Load handler computes each button's size and
''' position from the display width and gives it a 1-based Tag equal to its grid slot. The KeyDown
''' handler uses those Tags, columns and count to move focus up and down by one row, while left and
''' right follow the tab order. Each button opens its screen through the same action on Click or on
''' Enter in KeyUp. Initialize must be called after the form is created to show the current user.
''' </summary>
Public Class QueriesMenuFrm

#Region "Private variables"
    Public buttons As New List(Of ImageButton)

    ''' <summary>
    ''' Sets how many buttons share a row. It drives button width and height, font size, and the Tag
    ''' offset that Up and Down navigation jumps by, so all three change together.
    ''' </summary>
    Private columns As Double = 3  'Amount of columns
    ''' <summary>
    ''' Number of buttons placed so far. Load resets and increments it, and it becomes the grid
    ''' index for the next button. KeyDown uses it as the highest Tag that Down may reach.
    ''' </summary>
    Private count As Double  'To determine location

#End Region

#Region "Buttons"


    ' ====================== Consulta ubicacion
    Public WithEvents BtnQueryLocation As ImageButton

    ' ====================== Consulta referencia
    Public WithEvents BtnQueryItem As ImageButton

    ' ====================== Consulta LPN
    Public WithEvents BtnQueryLpn As ImageButton

    ' ====================== Consulta Inventario por Serial
    Public WithEvents BtnQueryInventoryBySerial As ImageButton

#End Region

#Region "Form Initialization"

    ''' <summary>
    ''' Resource texts are applied only after InitializeComponent, because the title label and menu
    ''' item exist only once the designer code has run.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        SetResources()

    End Sub

    Private Sub SetResources()
        Me.Text = My.Resources.MobileLang.AppName 'Texto de la barra superior
        LblTitle.Text = My.Resources.MobileLang.QueriesMenuFrmTitleLbl
        MIBackForm.Text = My.Resources.MobileLang.AppBackFormBtn
    End Sub

    ''' <summary>
    ''' Reads the user name from the shared context in _Definitions, so that context must be filled
    ''' before the caller invokes this.
    ''' </summary>
    Public Sub Initialize()

        'Determino el usuario actual
        LblCurrentUser.Text = DalvoDex._Definitions.ctx.TscUser.UsrName


        'Aplico Role
        ApplyRole()

    End Sub

#End Region

#Region "Role Application"

    Public Sub ApplyRole()

    End Sub

    ''' <summary>
    ''' Lays the buttons out row by row, left to right, below the top panel. Example with a
    ''' 240-pixel display and 3 columns: width is 240/3-3 = 77 and height is 80*0.68-2 = 52.4. Slot
    ''' 1 then has X = 1*(77+1.5)+1.5+2 = 82. Slot 3 wraps to row 1, column 0, so X = 3.5 and Y =
    ''' top + 1*(52.4+2)+1 = top + 55.4. Size and Point then hold these values as whole pixels.
    ''' </summary>
    Private Sub QueriesMenuFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        'Private variables reset
        Dim paddingHorizontal As Double = 3
        Dim paddingVertical As Double = 2
        Dim buttonHeight As Double
        Dim buttonWidth As Double
        Dim locationY As Double
        Dim locationX As Double
        Dim location As Point
        Dim size As Size
        Dim font As Font

        'Size and Mergin for buttons (Fixed paddings)
        buttonWidth = (Device.widthDisplay / columns) - paddingHorizontal
        buttonHeight = ((Device.widthDisplay / columns) * 0.68) - paddingVertical
        size = New Size(buttonWidth, buttonHeight)
        ' Fixed left margin added to every X position.
        locationX = 2

        ' Starts the grid just below the top panel so the buttons do not overlap it.
        locationY = PanelSuperior.Location.Y + PanelSuperior.Size.Height  'Adjusting button position to be after the Panel
        ' Resetting here keeps the Tags 1 to 4 and the positions the same each time Load runs.
        count = 0

        ' More columns means narrower buttons, so the font gets smaller: 7 pt for 4 columns, 8 pt
        ' for 3, and 9 pt otherwise.
        Select Case columns
            Case 4
                font = New Drawing.Font(FontFamily.GenericSansSerif, 7, FontStyle.Bold)
            Case 3
                font = New Drawing.Font(FontFamily.GenericSansSerif, 8, FontStyle.Bold)
            Case Else
                font = New Drawing.Font(FontFamily.GenericSansSerif, 9, FontStyle.Bold)
        End Select



        ''ALL FORMS
        ' ====================== Consulta ubicacion
        location = New Point(
            (((count Mod columns) * (buttonWidth + (paddingHorizontal / 2))) + (paddingHorizontal / 2) + locationX),
            ((Math.Floor(count / columns) * (buttonHeight + paddingVertical)) + (paddingVertical / 2) + locationY)
        )
        BtnQueryLocation = New ImageButton(size, location, "Ubicacion", True, font, "DalvoDex.Stock_Enabled.jpg", "DalvoDex.Stock_Disabled.jpg")
        ' The Tag is the 1-based grid slot that arrow navigation uses to find the button above or
        ' below.
        BtnQueryLocation.Tag = count + 1 'Will be 1
        Me.Controls.Add(BtnQueryLocation)
        BtnQueryLocation.Parent = Me
        count = count + 1

        ' ====================== Consulta referencia
        location = New Point(
            (((count Mod columns) * (buttonWidth + (paddingHorizontal / 2))) + (paddingHorizontal / 2) + locationX),
            ((Math.Floor(count / columns) * (buttonHeight + paddingVertical)) + (paddingVertical / 2) + locationY)
        )
        BtnQueryItem = New ImageButton(size, location, "Referencia", True, font, "DalvoDex.Stock_Enabled.jpg", "DalvoDex.Stock_Disabled.jpg")
        BtnQueryItem.Tag = count + 1
        Me.Controls.Add(BtnQueryItem)
        BtnQueryItem.Parent = Me
        count = count + 1

        ' ================================================================= ======================
        ' ======================              Consulta LPN                ======================
        ' ======================================================================================
        location = New Point(
            (((count Mod columns) * (buttonWidth + (paddingHorizontal / 2))) + (paddingHorizontal / 2) + locationX),
            ((Math.Floor(count / columns) * (buttonHeight + paddingVertical)) + (paddingVertical / 2) + locationY)
        )
        BtnQueryLpn = New ImageButton(size, location, "LPN", True, font, "DalvoDex.Stock_Enabled.jpg", "DalvoDex.Stock_Disabled.jpg")
        BtnQueryLpn.Tag = count + 1
        Me.Controls.Add(BtnQueryLpn)
        BtnQueryLpn.Parent = Me
        count = count + 1

        ' ====================== Consulta Inventario por Serial
        location = New Point(
            (((count Mod columns) * (buttonWidth + (paddingHorizontal / 2))) + (paddingHorizontal / 2) + locationX),
            ((Math.Floor(count / columns) * (buttonHeight + paddingVertical)) + (paddingVertical / 2) + locationY)
        )
        ' Unlike the other three buttons, this caption comes from the language resources rather
        ' than a fixed literal.
        BtnQueryInventoryBySerial = New ImageButton(size, location, My.Resources.MobileLang.QueryInventoryBySerialFrmButton, True, font, "DalvoDex.Stock_Enabled.jpg", "DalvoDex.Stock_Disabled.jpg")
        BtnQueryInventoryBySerial.Tag = count + 1
        Me.Controls.Add(BtnQueryInventoryBySerial)
        BtnQueryInventoryBySerial.Parent = Me
        count = count + 1
    End Sub

#End Region

#Region "Mandatory"
    ''' <summary>
    ''' Hides this form instead of closing it, so the instance and its buttons stay alive for the
    ''' next visit while the shared main menu comes forward.
    ''' </summary>
    Private Sub BackForm_Action()
        _Definitions._MainMenuFrm.Show()
        _Definitions._MainMenuFrm.BringToFront()
        Hide()
    End Sub


    Private Sub MIAtras_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MIBackForm.Click
        BackForm_Action()
    End Sub
#End Region

#Region "Keyboard Shortcuts"

    ''' <summary>
    ''' Acts only on the first focused control and then returns. Left and Right go to the previous
    ''' or next control with wrap-around. Up requires Tag-columns &gt; 0: from Tag 4 with 3 columns
    ''' it focuses Tag 1. Down requires Tag+columns &lt;= count: from Tag 1 it reaches Tag 4, but
    ''' from Tag 2 nothing happens because 5 &gt; 4.
    ''' </summary>
    Private Sub QueriesMenuFrm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim auxCtrl As Control

        For Each ctrl As Control In Me.Controls
            If ctrl.Focused Then
                ' Repaints the control that is about to lose focus so its focused look is redrawn.
                ctrl.Invalidate()


                ' LEFT OR RIGHT (ARROWS)
                If e.KeyCode = Keys.Left Then Me.SelectNextControl(ctrl, False, True, True, True)
                If e.KeyCode = Keys.Right Then Me.SelectNextControl(ctrl, True, True, True, True)

                ' UP (ARROW)
                ' We must check if the UP (ARROW) option is feasible
                If e.KeyCode = Keys.Up And ctrl.Tag - columns > 0 Then
                    ' Id, yes, then we must search the previous tag
                    For Each auxCtrl In Me.Controls
                        If auxCtrl.GetType.Name = "ImageButton" And auxCtrl.Tag = ctrl.Tag - columns Then
                            ' A disabled target ends the whole handler, so focus stays where it
                            ' was.
                            If auxCtrl.Enabled = False Then Exit Sub
                            auxCtrl.Focus()
                            Exit For
                        End If
                    Next
                End If

                ' DOWN (ARROW)
                ' We must check if the DOWN (ARROW) option is feasible
                If e.KeyCode = Keys.Down And ctrl.Tag + columns <= count Then
                    ' Id, yes, then we must search the next tag
                    For Each auxCtrl In Me.Controls
                        If auxCtrl.GetType.Name = "ImageButton" And auxCtrl.Tag = ctrl.Tag + columns Then
                            If auxCtrl.Enabled = False Then Exit Sub
                            auxCtrl.Focus()
                            Exit For
                        End If
                    Next
                End If
                ' ============================================================================


                GC.Collect()
                Return
            End If
        Next
    End Sub

#End Region

#Region "Logic"

#Region "Consulta Ubicacion"

    ''' <summary>
    ''' Creates a new query form on every activation. Initialize runs only after the form is shown
    ''' and painted.
    ''' </summary>
    Private Sub FrmQueryLocation_Action()

        Dim QueryLocationFrm As New QueryLocationFrm_01
        QueryLocationFrm.Show()
        QueryLocationFrm.Refresh()
        QueryLocationFrm.Initialize()

    End Sub

    Private Sub BtnQueryLocation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnQueryLocation.Click
        FrmQueryLocation_Action()
    End Sub

    ''' <summary>
    ''' Enter on a focused button does the same as a click. KeyUp is used so the key press has
    ''' finished before the new form opens.
    ''' </summary>
    Private Sub BtnQueryLocation_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtnQueryLocation.KeyUp
        If e.KeyCode = Keys.Enter Then
            FrmQueryLocation_Action()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Handles both GotFocus and LostFocus, so the button is redrawn whenever its focus state
    ''' changes.
    ''' </summary>
    Private Sub BtnQueryLocation_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnQueryLocation.GotFocus, BtnQueryLocation.LostFocus
        BtnQueryLocation.Invalidate()
    End Sub
#End Region

#Region "Consulta Materiales"

    ''' <summary>
    ''' Creates the reference query form once and keeps it in _Definitions. Later activations reuse
    ''' it, bring it in front of other windows in case it is already open, and call Initialize again
    ''' each time.
    ''' </summary>
    Private Sub FrmConsultaReferencias_Action()

        If _Definitions._ConsultamaterialFrm Is Nothing Then
            _Definitions._ConsultamaterialFrm = New ConsultaMaterialFrm_Mod
        End If
        _Definitions._ConsultamaterialFrm.Show()
        _Definitions._ConsultamaterialFrm.BringToFront()
        _Definitions._ConsultamaterialFrm.Refresh()
        _Definitions._ConsultamaterialFrm.Initialize()

    End Sub

    Private Sub BtnQueryItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnQueryItem.Click
        FrmConsultaReferencias_Action()
    End Sub

    Private Sub BtnQueryItem_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtnQueryItem.KeyUp
        If e.KeyCode = Keys.Enter Then
            FrmConsultaReferencias_Action()
            Exit Sub
        End If
    End Sub

    Private Sub BtnReferencia_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnQueryItem.GotFocus, BtnQueryItem.LostFocus
        BtnQueryItem.Invalidate()
    End Sub

#End Region

#Region "Consulta LPN"

    ''' <summary>
    ''' Unlike the reference and serial queries, this makes a fresh LPN form on every activation
    ''' instead of reusing a shared one.
    ''' </summary>
    Private Sub FrmConsultaLPN_Action()
        Dim QueryLpnFrm As New QueryLpnFrm
        QueryLpnFrm.Show()
        QueryLpnFrm.Refresh()
        QueryLpnFrm.Initialize()
    End Sub

    Private Sub BtnQueryLpn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnQueryLpn.Click
        FrmConsultaLPN_Action()
    End Sub

    Private Sub BtnQueryLpn_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtnQueryLpn.KeyUp
        If e.KeyCode = Keys.Enter Then
            FrmConsultaLPN_Action()
            Exit Sub
        End If
    End Sub

    Private Sub BtnQueryLpn_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnQueryLpn.GotFocus, BtnQueryLpn.LostFocus
        BtnQueryLpn.Invalidate()
    End Sub

#End Region

#Region "Consulta Serial"

    ''' <summary>
    ''' Follows the same create-once-and-reuse pattern as the reference query, keeping the instance
    ''' in _Definitions and calling Initialize on each activation.
    ''' </summary>
    Private Sub FrmConsultaSerial_Action()

        If _Definitions._QueryInventoryBySerialFrm Is Nothing Then
            _Definitions._QueryInventoryBySerialFrm = New QuerySerialFrm
        End If
        _Definitions._QueryInventoryBySerialFrm.Show()
        _Definitions._QueryInventoryBySerialFrm.BringToFront()
        _Definitions._QueryInventoryBySerialFrm.Refresh()
        _Definitions._QueryInventoryBySerialFrm.Initialize()

    End Sub

    Private Sub BtnQuerySerial_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnQueryInventoryBySerial.Click
        FrmConsultaSerial_Action()
    End Sub

    Private Sub BtnQuerySerial_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtnQueryInventoryBySerial.KeyUp
        If e.KeyCode = Keys.Enter Then
            FrmConsultaSerial_Action()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Repaints on both focus gain and focus loss so the highlight follows the current focus.
    ''' </summary>
    Private Sub BtnSerial_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnQueryInventoryBySerial.GotFocus, BtnQueryInventoryBySerial.LostFocus
        BtnQueryInventoryBySerial.Invalidate()
    End Sub

#End Region

#End Region

End Class
