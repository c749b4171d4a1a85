''' <summary>
''' Builds a menu of eight image buttons laid out in a three-column grid, where each button opens
''' another form of the program, and lets the user move between the buttons with the arrow keys. The
''' constructor sets the localized texts, and Initialize shows the current user's name. The Load
''' handler sizes and places each button from the display width and numbers it in Tag from 1 in grid
''' order. The form's KeyDown handler uses those Tag numbers, along with columns and count, to move
''' focus one row up or down. Each button opens its form on Click or when Enter is released, and the
''' back menu item returns to the main menu.
''' </summary>
Public Class FuntionsMenuFrm
    Public buttons As New List(Of ImageButton)
    ''' <summary>
    ''' Number of buttons per grid row. It sets the button width and the font size, and it is the
    ''' Tag distance between a button and the one directly above or below it.
    ''' </summary>
    Private columns As Double = 3
    ''' <summary>
    ''' Counts the buttons the Load handler has placed. After Load it holds the total, which the
    ''' Down-arrow handling uses as the highest valid Tag.
    ''' </summary>
    Private count As Double

    ''' <summary>
    ''' SetResources writes into controls, so InitializeComponent has to create them first.
    ''' </summary>
    Public Sub New()

        ' InitializeComponent debe ser llamado cuando la ejecución incia.
        InitializeComponent()

        'Establecer el idioma del controles del formualrio.
        Me.SetResources()

    End Sub
    ''' <summary>
    ''' Takes the caption, title and back item texts from the MobileLang resources, so they follow
    ''' the resource language.
    ''' </summary>
    Private Sub SetResources()
        Me.Text = My.Resources.MobileLang.AppName
        Me.LblTitle.Text = My.Resources.MobileLang.FuntionsMenuFrmTitleLbl
        Me.MIBackForm.Text = My.Resources.MobileLang.AppBackFormBtn
    End Sub

    ''' <summary>
    ''' Call this after the form is built. It reads the user name from the shared ctx object, so
    ''' ctx.TscUser must already be set, or the call raises a null reference error.
    ''' </summary>
    Public Sub Initialize()
        Me.LblCurrentUser.Text = ctx.TscUser.UsrName
        Me.ApplyRole()
    End Sub

    Public Sub ApplyRole()

    End Sub

    Private Sub FuntionsMenuFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Each button is one column's share of the display width minus the margin, and its height
        ' is 68 percent of that share minus the padding. With a display 240 wide, w = 240/3 - 3 =
        ' 77 and h = 80 * 0.68 - 2 = 52.4. These values become whole pixels when the Size is
        ' built.
        Dim marginWidth = 3 ' Margen de cada boton
        Dim heightPadding = 2
        Dim w = Device.widthDisplay / columns - marginWidth
        Dim h = (Device.widthDisplay / columns * 0.68) - heightPadding
        ' The grid starts just below the top panel.
        Dim StartY = Me.PanelSuperior.Location.Y + Me.PanelSuperior.Size.Height
        Dim StartX = 2 ' Margin Left

        Dim size As New Size(w, h)
        ' count is the zero-based grid slot of the next button. The column is count Mod columns
        ' and the row is the floor of count / columns, and each is scaled by the button size plus
        ' spacing. For the fifth button (count 4) with w = 77, column 1 gives x = 78.5 + 1.5 + 2 =
        ' 82, and row 1 gives y = StartY + 54.4 + 1.
        Me.count = 0

        'Insert buttons


        'Declare font
        Dim font As Font

        ' Fewer, wider columns get a larger bold font: 7 points for four columns, 8 for three and
        ' 9 otherwise. With columns at 3, the 8-point font is used.
        Select Case Me.columns
            Case 4
                font = New Font(FontFamily.GenericSansSerif, 7, FontStyle.Bold)
            Case 3
                font = New Font(FontFamily.GenericSansSerif, 8, FontStyle.Bold)
            Case Else
                font = New Font(FontFamily.GenericSansSerif, 9, FontStyle.Bold)

        End Select

        '----------------------------------------------------------------'
        'Main 

        Dim location = New Point((Me.count Mod Me.columns) * (w + (marginWidth / 2)) + marginWidth / 2 + StartX, Math.Floor(Me.count / Me.columns) * (h + heightPadding) + heightPadding / 2 + StartY)

        'BtnRelocation

        Me.BtnRelocation = New ImageButton(size, location, "Relocalizar", True, font, "DalvoDex.ProgramGroup_Enabled.jpg", "DalvoDex.ProgramGroup_Disabled.jpg")
        ' Tag holds the 1-based grid slot, so the button in the same column one row up or down has
        ' a Tag smaller or larger by columns. The KeyDown handler depends on this numbering.
        Me.BtnRelocation.Tag = Me.count + 1
        Me.Controls.Add(Me.BtnRelocation)
        Me.BtnRelocation.Parent = Me

        ' Advancing count after every button keeps the slots consecutive. If a button added or
        ' removed in this sequence skips this step, later buttons overlap and gaps appear in the
        ' Tag numbers.
        Me.count += 1

        'BtnTransfer

        location = New Point((Me.count Mod Me.columns) * (w + (marginWidth / 2)) + marginWidth / 2 + StartX, Math.Floor(Me.count / Me.columns) * (h + heightPadding) + heightPadding / 2 + StartY)

        ' Tag 2 is the middle of the first row.
        Me.BtnTransfer = New ImageButton(size, location, "Traslados", True, font, "DalvoDex.ProgramGroup_Enabled.jpg", "DalvoDex.ProgramGroup_Disabled.jpg")
        Me.BtnTransfer.Tag = Me.count + 1
        Me.Controls.Add(Me.BtnTransfer)
        Me.BtnTransfer.Parent = Me

        Me.count += 1

        'BtnPutawayManual

        location = New Point((Me.count Mod Me.columns) * (w + (marginWidth / 2)) + marginWidth / 2 + StartX, Math.Floor(Me.count / Me.columns) * (h + heightPadding) + heightPadding / 2 + StartY)

        ' Tag 3 is the last column of the first row, so the next button wraps to row two.
        Me.BtnPutawayManual = New ImageButton(size, location, "RTA", True, font, "DalvoDex.ProgramGroup_Enabled.jpg", "DalvoDex.ProgramGroup_Enabled.jpg")
        Me.BtnPutawayManual.Tag = Me.count + 1
        Me.Controls.Add(Me.BtnPutawayManual)
        Me.BtnPutawayManual.Parent = Me

        Me.count += 1

        'BtnReceive

        location = New Point((Me.count Mod Me.columns) * (w + (marginWidth / 2)) + marginWidth / 2 + StartX, Math.Floor(Me.count / Me.columns) * (h + heightPadding) + heightPadding / 2 + StartY)

        ' Tag 4 starts the second row, directly below Tag 1.
        Me.BtnRecepcion = New ImageButton(size, location, "Recepción", True, font, "DalvoDex.ProgramGroup_Enabled.jpg", "DalvoDex.ProgramGroup_Enabled.jpg")
        Me.BtnRecepcion.Tag = Me.count + 1
        Me.Controls.Add(Me.BtnRecepcion)
        Me.BtnRecepcion.Parent = Me

        Me.count += 1

        'BtnRegulatory 

        location = New Point((Me.count Mod Me.columns) * (w + (marginWidth / 2)) + marginWidth / 2 + StartX, Math.Floor(Me.count / Me.columns) * (h + heightPadding) + heightPadding / 2 + StartY)

        Me.BtnRegulatory = New ImageButton(size, location, "Trabajos", True, font, "DalvoDex.ProgramGroup_Enabled.jpg", "DalvoDex.ProgramGroup_Enabled.jpg")
        Me.BtnRegulatory.Tag = Me.count + 1
        Me.Controls.Add(Me.BtnRegulatory)
        Me.BtnRegulatory.Parent = Me

        Me.count += 1

        'BtnBooking

        location = New Point((Me.count Mod Me.columns) * (w + (marginWidth / 2)) + marginWidth / 2 + StartX, Math.Floor(Me.count / Me.columns) * (h + heightPadding) + heightPadding / 2 + StartY)

        ' Tag 6 closes the second row.
        Me.BtnBooking = New ImageButton(size, location, "Reservas", True, font, "DalvoDex.ProgramGroup_Enabled.jpg", "DalvoDex.ProgramGroup_Enabled.jpg")
        Me.BtnBooking.Tag = Me.count + 1
        Me.Controls.Add(Me.BtnBooking)
        Me.BtnBooking.Parent = Me

        Me.count += 1

        'BtnInboundOrders

        location = New Point((Me.count Mod Me.columns) * (w + (marginWidth / 2)) + marginWidth / 2 + StartX, Math.Floor(Me.count / Me.columns) * (h + heightPadding) + heightPadding / 2 + StartY)

        ' Tag 7 starts the third row.
        Me.BtnInboundOrders = New ImageButton(size, location, "Ped. Entrada", True, font, "DalvoDex.ProgramGroup_Enabled.jpg", "DalvoDex.ProgramGroup_Enabled.jpg")
        Me.BtnInboundOrders.Tag = Me.count + 1
        Me.Controls.Add(Me.BtnInboundOrders)
        Me.BtnInboundOrders.Parent = Me

        Me.count += 1

        'BtnPickingOrders

        location = New Point((Me.count Mod Me.columns) * (w + (marginWidth / 2)) + marginWidth / 2 + StartX, Math.Floor(Me.count / Me.columns) * (h + heightPadding) + heightPadding / 2 + StartY)

        ' Tag 8 is the last button, so the third row holds only two buttons.
        Me.BtnPickingOrders = New ImageButton(size, location, "Alistamiento", True, font, "DalvoDex.ProgramGroup_Enabled.jpg", "DalvoDex.ProgramGroup_Enabled.jpg")
        Me.BtnPickingOrders.Tag = Me.count + 1
        Me.Controls.Add(Me.BtnPickingOrders)
        Me.BtnPickingOrders.Parent = Me

        ' After this step count is 8, the bound the Down-arrow check compares against.
        Me.count += 1


    End Sub

   
    ''' <summary>
    ''' Shows and raises the shared main menu and only hides this form, so its buttons and fields
    ''' remain for the next visit.
    ''' </summary>
    Private Sub BackForm_Action()
        _MainMenuFrm.Show()
        _MainMenuFrm.BringToFront()
        Me.Hide()
    End Sub

    Private Sub MIAtras_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MIBackForm.Click
        Me.BackForm_Action()
    End Sub

    ''' <summary>
    ''' Handles arrow keys for the control that has focus. Left and Right (key codes 37 and 39) step
    ''' through the tab order with wrapping. Up and Down (38 and 40) jump by columns along the Tag
    ''' numbering.
    ''' </summary>
    Private Sub FuntionsMenuFrm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        For Each ctrlA As Control In Me.Controls
            If ctrlA.Focused Then
                ' Repaints the focused control before focus may move away from it.
                ctrlA.Invalidate()
                If e.KeyCode = 37 Then Me.SelectNextControl(ctrlA, False, True, True, True)
                If e.KeyCode = 39 Then Me.SelectNextControl(ctrlA, True, True, True, True)

                ' Up is allowed only when a row exists above. From Tag 5 the target is 5 - 3 = 2,
                ' while from Tag 2 the test 2 - 3 > 0 fails and nothing moves.
                If e.KeyCode = 38 And (ctrlA.Tag - Me.columns > 0) Then
                    For Each ctrlB As Control In Me.Controls
                        If ctrlB.GetType().Name = "ImageButton" And ctrlB.Tag = ctrlA.Tag - Me.columns Then
                            ' A disabled target ends the whole handler and leaves focus where it
                            ' was.
                            If ctrlB.Enabled = False Then Exit Sub
                            ctrlB.Focus()
                            Exit For
                        End If
                    Next
                End If

                ' Down needs the target Tag to be no more than count. From Tag 5 focus goes to 8,
                ' but from Tag 6 the target 9 is past the last button, so focus stays.
                If e.KeyCode = 40 And ctrlA.Tag + Me.columns <= Me.count Then
                    For Each ctrlB As Control In Me.Controls
                        If ctrlB.GetType().Name = "ImageButton" And ctrlB.Tag = ctrlA.Tag + Me.columns Then
                            If ctrlB.Enabled = False Then Exit Sub
                            ctrlB.Focus()
                            Exit For
                        End If
                    Next
                End If

                GC.Collect()

                ' Stops after the first focused control. Moving focus inside the loop would
                ' otherwise make a later control count as focused and handle the same key again.
                Exit For
            End If
        Next

    End Sub

#Region "BtnRelocation"

    ''' <summary>
    ''' Creates a new relocation form on every press, replacing the instance the shared variable
    ''' held. It then shows and paints the form before calling Initialize.
    ''' </summary>
    Private Sub BtnRelocation_Action()

        _RelocateLpnFrm = New RelocateLpnFrm
        _RelocateLpnFrm.Show()
        _RelocateLpnFrm.Refresh()
        _RelocateLpnFrm.Initialize()


    End Sub

    Private Sub BtnRelocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRelocation.Click

        Me.BtnRelocation_Action()

    End Sub

    ''' <summary>
    ''' Enter (key code 13) runs the action on key release, the same as a Click. Other keys do
    ''' nothing here.
    ''' </summary>
    Private Sub BtnRelocation_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtnRelocation.KeyUp


        If e.KeyCode = 13 Then
            BtnRelocation_Action()
        Else

        End If
    End Sub

    ''' <summary>
    ''' Handles both focus events, so the button redraws whenever it gains or loses focus.
    ''' </summary>
    Private Sub BtnRelocation_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnRelocation.LostFocus, BtnRelocation.GotFocus
        Me.BtnRelocation.Invalidate()
    End Sub

#End Region

#Region "BtnTransfer"

    ''' <summary>
    ''' Like relocation, this creates a new form instance on every press.
    ''' </summary>
    Private Sub BtnTransfer_Action()

        _TransactionLpnFrm = New TransactionLpnFrm
        _TransactionLpnFrm.Show()
        _TransactionLpnFrm.Refresh()
        _TransactionLpnFrm.Initialize()


    End Sub

    Private Sub BtnTransitos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTransfer.Click

        Me.BtnTransfer_Action()

    End Sub

    Private Sub BtnTransitos_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtnTransfer.KeyUp


        If e.KeyCode = 13 Then
            BtnTransfer_Action()
        Else

        End If
    End Sub

    Private Sub BtnTransitos_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnTransfer.LostFocus, BtnTransfer.GotFocus
        Me.BtnTransfer.Invalidate()
    End Sub

#End Region

#Region "BtnPutawayManual"

    ''' <summary>
    ''' Also creates a new form instance on every press.
    ''' </summary>
    Private Sub BtnPutawayManual_Action()

        _PutawayRsTaskFrm = New PutawayRsTaskFrm
        _PutawayRsTaskFrm.Show()
        _PutawayRsTaskFrm.Refresh()
        _PutawayRsTaskFrm.Initialize()

    End Sub

    Private Sub BtnPutawayManual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPutawayManual.Click

        Me.BtnPutawayManual_Action()

    End Sub

    Private Sub BtnPutaway_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtnPutawayManual.KeyUp


        If e.KeyCode = 13 Then
            BtnPutawayManual_Action()
        Else

        End If
    End Sub

    Private Sub BtnPutaway_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPutawayManual.LostFocus, BtnPutawayManual.GotFocus
        Me.BtnPutawayManual.Invalidate()
    End Sub

#End Region

#Region "BtnRecepcion"

    ''' <summary>
    ''' This action reuses the existing reception form and creates it only the first time.
    ''' BringToFront matters because a reused form may be behind others. Initialize runs on every
    ''' press and is passed False.
    ''' </summary>
    Private Sub BtnRecepcion_Action()

        If _RecepcionTareasPorDocumentoFrm Is Nothing Then
            _RecepcionTareasPorDocumentoFrm = New RecepcionTareasPorDocumentoFrm
        End If
        _RecepcionTareasPorDocumentoFrm.Show()
        _RecepcionTareasPorDocumentoFrm.BringToFront()
        _RecepcionTareasPorDocumentoFrm.Refresh()

        _RecepcionTareasPorDocumentoFrm.Initialize(False)

    End Sub

    Private Sub BtnRecepcion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRecepcion.Click

        Me.BtnRecepcion_Action()

    End Sub

    Private Sub BtnRecepcion_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtnRecepcion.KeyUp


        If e.KeyCode = 13 Then
            BtnRecepcion_Action()
        Else

        End If
    End Sub

    Private Sub BtnRecepcion_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnRecepcion.LostFocus, BtnRecepcion.GotFocus
        Me.BtnRecepcion.Invalidate()
    End Sub

#End Region

#Region "BtnRegulatory"

    Private Sub BtnRegulatory_Action()

        ' Uses the same reuse pattern as reception.
        If _RegulatoryFrm Is Nothing Then
            _RegulatoryFrm = New RegulatoryCodeFrm
        End If
        _RegulatoryFrm.Show()
        _RegulatoryFrm.BringToFront()
        _RegulatoryFrm.Refresh()

        ' Passes this menu as the second argument and Nothing for the other two.
        _RegulatoryFrm.Initialize(Nothing, Me, Nothing)

    End Sub

    Private Sub BtnRegulatory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRegulatory.Click

        Me.BtnRegulatory_Action()

    End Sub

    Private Sub BtnRegulatory_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtnRegulatory.KeyUp


        If e.KeyCode = 13 Then
            BtnRegulatory_Action()
        Else

        End If
    End Sub

    Private Sub BtnRegulatory_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnRegulatory.LostFocus, BtnRegulatory.GotFocus
        Me.BtnRegulatory.Invalidate()
    End Sub

#End Region

#Region "BtnBooking"

    Private Sub BtnBooking_Action()

        ' Reuses the booking form if one exists and passes False to Initialize on every press.
        If _BtnBookingFrm Is Nothing Then
            _BtnBookingFrm = New BookingQueryOrderFrm
        End If
        _BtnBookingFrm.Show()
        _BtnBookingFrm.BringToFront()
        _BtnBookingFrm.Refresh()

        _BtnBookingFrm.Initialize(False)

    End Sub

    Private Sub BtnBooking_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBooking.Click

        Me.BtnBooking_Action()

    End Sub

    Private Sub BtnBooking_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtnBooking.KeyUp


        If e.KeyCode = 13 Then
            BtnBooking_Action()
        Else

        End If
    End Sub

    Private Sub BtnBooking_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnBooking.LostFocus, BtnBooking.GotFocus
        Me.BtnBooking.Invalidate()
    End Sub

#End Region

#Region "BtnInboundOrder"

    Private Sub BtnInboundOrder_Action()

        ' Reuses the inbound order form if one exists.
        If _BtnInboundOrder Is Nothing Then
            _BtnInboundOrder = New InboundOrderViewFrm
        End If
        _BtnInboundOrder.Show()
        _BtnInboundOrder.BringToFront()
        _BtnInboundOrder.Refresh()

        ' Passes this menu to Initialize on every press.
        _BtnInboundOrder.Initialize(Me)

    End Sub

    Private Sub BtnInboundOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnInboundOrders.Click

        Me.BtnInboundOrder_Action()

    End Sub

    Private Sub BtnInboundOrder_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtnInboundOrders.KeyUp


        If e.KeyCode = 13 Then
            BtnInboundOrder_Action()
        Else

        End If
    End Sub

    Private Sub BtnInboudOrders_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnInboundOrders.LostFocus, BtnInboundOrders.GotFocus
        Me.BtnInboundOrders.Invalidate()
    End Sub

#End Region

#Region "BtnPickingOrder"

    Private Sub BtnPickingOrder_Action()

        ' Reuses the picking form if one exists and passes this menu to Initialize each time it is
        ' opened.
        If _BtnPickingOrderViewList Is Nothing Then
            _BtnPickingOrderViewList = New PickingOrderViewListFrm
        End If
        _BtnPickingOrderViewList.Show()
        _BtnPickingOrderViewList.BringToFront()
        _BtnPickingOrderViewList.Refresh()

        _BtnPickingOrderViewList.Initialize(Me)

    End Sub

    Private Sub BtnPickingOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPickingOrders.Click

        Me.BtnPickingOrder_Action()

    End Sub

    Private Sub BtnPickingOrder_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtnPickingOrders.KeyUp


        If e.KeyCode = 13 Then
            BtnPickingOrder_Action()
        Else

        End If
    End Sub

    Private Sub BtnPickingOrder_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPickingOrders.LostFocus, BtnPickingOrders.GotFocus
        Me.BtnPickingOrders.Invalidate()
    End Sub

#End Region

End Class
