Imports System.Reflection
Imports DalvoDex.BrireRa

''' <summary>
''' Outbound orders to pick and booking, through the Functions-menu screens, on the
''' booking area's seed rows (orders 1000xx, LPN items 1000xx of depot 101, owner 1001).
''' </summary>
Public Class BookingTests

    ''' <summary>
    ''' Every test starts from an admin session; the serial-number test signs in as oper and calls
    ''' LogIn again at its end, so the tests after it start from the same session.
    ''' </summary>
    Public Sub New()
        LogIn("admin", "admin")
    End Sub

    ''' <summary>A control the form keeps private.</summary>
    Private Shared Function Ctl(Of T)(ByVal form As Form, ByVal name As String) As T
        ' Reads a non-public instance property through reflection and casts it to T; if no
        ' property has that name, GetProperty returns Nothing and the chained GetValue throws
        ' NullReferenceException.
        Return CType(form.GetType().GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form, Nothing), T)
    End Function

    ''' <summary>Focus as a tap on a cell gives it (Mono's grid hands it on to the cell editor).</summary>
    Private Shared Sub Tap(ByVal control As Control)
        ' Activating the form first lets Focus take effect, and DoEvents after each step lets the
        ' queued activation and focus messages run before the test goes on.
        control.FindForm().Activate()
        Application.DoEvents()
        control.Focus()
        Application.DoEvents()
    End Sub

    ''' <summary>The line of the order with that SKU, as PickingOrderViewFrm lists it.</summary>
    Private Shared Function Line(ByVal view As PickingOrderViewFrm, ByVal sku As String) As ListViewItem
        ' Matches on sub-item 4, the SKU column. First throws when no line has that SKU, so a test
        ' stops here instead of failing on a later assertion; if a SKU repeats, only its first
        ' line is returned.
        Return view.lvItems.Items.Cast(Of ListViewItem)().First(Function(i) i.SubItems(4).Text = sku)
    End Function

    Private Shared Function FreeUnits(ByVal sku As String, ByVal lpn As String) As String
        ' Takes the pipe-separated entry at index 2 of the result and returns its field at index
        ' 4, which is the figure the tests compare as free units; a Nothing result gives "0".
        Dim stock = New DalvodexAMService().findLpnsByStrategyVOCriteria(AndinaOwner, CaliDepot, 100001, sku, lpn, "", 1, 10)
        Return If(stock Is Nothing, "0", stock(2).Split("|"c)(4))
    End Function

    <Fact>
    Public Sub OrdersArePagedAndFilteredAndALineIsPickedByHand()
        Dim list As New PickingOrderViewListFrm
        list.Show()
        ' A throwaway Form stands as the parent. 24 seeded orders in pages of 20 give "1 al 20 de
        ' 24", and the next range holds the last 4.
        list.Initialize(New Form)
        Assert.Equal("1 al 20 de 24", list.LblRange.Text)
        list.BtnNextRange.PerformClick()
        Assert.Equal({"PV-1021", "PV-1022", "PV-1023", "PV-1024"}, list.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(2).Text))

        list.txtCriteria.Text = "PV-1002"
        PressKey(list.txtCriteria)
        ' Putting the number back keeps the filter on PV-1002 for the PressKey that refreshes this
        ' list after the pick.
        list.txtCriteria.Text = "PV-1002"
        ' Column 1 holds the order id, which view.Initialize takes further down.
        Assert.Equal("100002", list.ListView1.Items(0).SubItems(1).Text)
        list.ListView1.Items(0).Selected = True

        Using d As New Dialogs()
            ' The view opens modally from MitAgregar, so its Back button must be pressed from
            ' inside its modal loop for PerformClick to return; the instance stays reachable
            ' through _BtnPickingOrderView.
            d.OnForm(Of PickingOrderViewFrm)(Sub(f) f.MIBackForm.PerformClick())
            list.MitAgregar.PerformClick()
        End Using
        Dim view As PickingOrderViewFrm = _BtnPickingOrderView
        Assert.Equal("0/110", view.lblCountOrder.Text)
        Line(view, "CA-100").Selected = True
        Dim sku As String = Nothing
        Using d As New Dialogs()
            ' Reading lblSku proves that the selected line reaches the manual pick form. Cancel
            ' closes it without booking anything.
            d.OnForm(Of PickingOrderCreateBookingFrm)(Sub(f)
                                                          sku = f.lblSku.Text
                                                          f.DialogResult = DialogResult.Cancel
                                                      End Sub)
            view.MitManual.PerformClick()
        End Using
        Assert.Equal("CA-100", sku)

        Dim pick As New PickingOrderCreateBookingFrm
        ' This form is never shown. It is driven from LPN item 100002 into container LPN0109001
        ' for 12 units.
        pick.Initialize(view, Line(view, "CA-100"))
        pick.txtLpnOrigen.Text = "100002"
        pick.txtLpnDestino.Text = "LPN0109001"
        pick.txtCantidadConfirmada.Text = "12"
        Using d As New Dialogs(DialogResult.Yes)
            pick.MitAceptar.PerformClick()
            ' Yes answers the first box, the confirmation. The second box takes the default OK and
            ' carries the result.
            Assert.Equal("Alistamiento guardado con exito", d.Messages(1))
        End Using
        view.Initialize(list, "100002")
        ' Each line becomes "SKU=picked", built from sub-items 4 and 7, for example "CA-100=12".
        Dim lines = view.lvItems.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(4).Text & "=" & i.SubItems(7).Text).ToArray()
        PressKey(list.txtCriteria)
        Assert.Equal({"CA-100=12", "CA-300=0"}, lines)
        ' Sub-items 8 and 9 of the refreshed order row give the picked total and the order's
        ' state.
        Assert.Equal({"12", "En proceso"}, {list.ListView1.Items(0).SubItems(8).Text, list.ListView1.Items(0).SubItems(9).Text})
        Assert.Equal("28", FreeUnits("CA-100", "LPN0100002"))

        ' Two header clicks sort by the first column clicked, then by the second.
        Using New Dialogs()
            For Each column In {3, 2}
                ' OnColumnClick is protected, so reflection raises ColumnClick as a header click
                ' would. Clicking indexes 3 and then 2 yields "4 ASC,3 ASC", so the label numbers
                ' each column one higher than its ListView index.
                GetType(ListView).GetMethod("OnColumnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(list.ListView1, {New ColumnClickEventArgs(column)})
            Next
        End Using
        Assert.Equal("4 ASC,3 ASC", list.lblOrdenamiento.Text)
        list.Close()
    End Sub

    <Fact>
    Public Sub PickByStrategyFollowsTheStrategyAndUndoPutsTheUnitsBack()
        Dim view As New PickingOrderViewFrm
        view.Initialize(New Form, "100001")
        Dim item As ListViewItem = Line(view, "CA-200")

        Dim rule As New PickingOrderCreateBookingRuleFrm
        ' The rule form shares the view's dsConsulta as well as the line, so a booking made here
        ' is visible in the view's line afterwards.
        rule.Initialize(view, item, view.dsConsulta)
        ' First to expire first: LB-02 (LPN0100004) before LB-01.
        Dim lpns = rule.lvItems.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text).ToList()
        Assert.True(lpns.IndexOf("LPN0100004") < lpns.IndexOf("LPN0100003"))
        rule.Show()
        ' The form must be shown before a new container sequence is made. The container code is
        ' kept to match the undo list later.
        rule.btnCrearSecuenciaLPN.PerformClick()
        Dim container As String = rule.txtLpnDestino.Text
        Assert.StartsWith("LPN", container)
        rule.lvItems.Items(lpns.IndexOf("LPN0100004")).Selected = True
        ' Selecting LPN0100004 proposes all 20 of its free units. The test books only 8.
        Assert.Equal("20", rule.txtBooking.Text)
        rule.txtBooking.Text = "8"
        Using d As New Dialogs(DialogResult.Yes)
            rule.MitAceptar.PerformClick()
        End Using
        Assert.Equal("8", item.SubItems(7).Text)
        ' 12 is the 20 seen after the undo, less the 8 units booked.
        Assert.Equal("12", FreeUnits("CA-200", "LPN0100004"))

        Dim undo As New PickingOrderCreateBookingViewFrm
        undo.Initialize(view, item, view.dsConsulta)
        undo.Show()
        ' The undo list's first row names the container created above and location LB-02.
        Assert.Equal({container, "LB-02"}, {undo.lvItems.Items(0).SubItems(2).Text, undo.lvItems.Items(0).SubItems(3).Text})
        undo.lvItems.Items(0).Selected = True
        Using d As New Dialogs(DialogResult.Yes)
            undo.MitDeshacer.PerformClick()
        End Using
        Assert.Empty(undo.lvItems.Items)
        Assert.Equal("20", FreeUnits("CA-200", "LPN0100004"))
        undo.Close()
        rule.Close()
    End Sub

    <Fact>
    Public Sub AManualPickOfAWrongOrMissingLpnItemOrTooManyUnitsIsRefused()
        Dim view As New PickingOrderViewFrm
        view.Initialize(New Form, "100004")
        Dim pick As New PickingOrderCreateBookingFrm
        pick.Initialize(view, Line(view, "CA-100"))
        ' Trace of the answers: the first three attempts each raise a confirmation (Yes) and then
        ' an error, whose index is 1, 3 or 5. The first two errors get the queued OK, and the
        ' third gets the default OK because the queue is empty. The empty quantity fails before
        ' any confirmation, so its message is index 6.
        Using d As New Dialogs(DialogResult.Yes, DialogResult.OK, DialogResult.Yes, DialogResult.OK, DialogResult.Yes)
            pick.txtLpnOrigen.Text = "100003" : pick.txtCantidadConfirmada.Text = "1" : pick.MitAceptar.PerformClick()
            ' The quantity of 1 from the previous attempt is still in place; only the LPN item
            ' changes.
            pick.txtLpnOrigen.Text = "999999" : pick.MitAceptar.PerformClick()
            pick.txtLpnOrigen.Text = "100006" : pick.txtCantidadConfirmada.Text = "11" : pick.MitAceptar.PerformClick()
            pick.txtCantidadConfirmada.Text = "" : pick.MitAceptar.PerformClick()
            Assert.StartsWith("PRD-002", d.Messages(1))
            Assert.StartsWith("PAL-002", d.Messages(3))
            Assert.StartsWith("ENT-018", d.Messages(5))
            Assert.Equal("Es necesario ingresar la cantidad confirmada", d.Messages(6))
        End Using
        view.Initialize(New Form, "100004")
        ' Reloading the order proves that none of the refused attempts booked a unit.
        Assert.Equal("0", Line(view, "CA-100").SubItems(7).Text)
    End Sub

    <Fact>
    Public Sub ALineIsBookedByStrategyAndItsSerialsAreViewedAndRemoved()
        ' Distribuidora Pacifico in Bogota holds the serial-numbered stock.
        Dim index As New IndexFrm
        ' Depot 201 and owner 2001 hold the serial-numbered stock used by this test.
        index.Login("oper", "1234", New TmtDepotsVLSDO With {.DptId = 201}, New TmtOwnerDepotsVLSDO With {.OwnId = 2001})
        Dim query As New BookingQueryOrderFrm
        query.Show()
        query.Initialize(False)
        Ctl(Of TextBox)(query, "txtCodigo").Text = "DP-2001"
        PressKey(Ctl(Of TextBox)(query, "txtCodigo"))
        ' The search by document code narrows the OutboundOrders table to one order.
        Assert.Equal(1, query.dsConsulta.Tables("OutboundOrders").Rows.Count)
        query.MitAbrir.PerformClick()

        Dim detail As BookingOrderDetailFrm = _BookingOrderDetailFrm
        Dim lines As DataGrid = Ctl(Of DataGrid)(detail, "dtgResultado")
        Assert.Equal("0/12", detail.lblCountOrder.Text)
        detail.TabControl1.SelectedTab = detail.tpLines
        ' Tap gives the grid its focus on the first line. Aceptar then opens the booking form for
        ' that line, reachable through _BookingOrderFrm.
        Tap(lines)
        detail.MitAceptar.PerformClick()

        Dim booking As BookingOrderFrm = _BookingOrderFrm
        Assert.Equal("LPN0100011", booking.lvItems.Items(0).SubItems(1).Text)
        Assert.Equal("1", booking.txtBooking.Text)
        Using d As New Dialogs()
            PressKey(booking.txtBooking)
            booking.txtBooking.Text = "1"
            PressKey(booking.txtBooking)
            ' The box is set back to 1 before each press. The third press raises ENT-018, and the
            ' count of "2/12" afterwards shows that only the first two units were booked.
            booking.txtBooking.Text = "1"
            PressKey(booking.txtBooking)
            Assert.StartsWith("ENT-018", d.Messages(2))
        End Using
        booking.MIBackForm.PerformClick()
        Assert.Equal("2/12", detail.lblCountOrder.Text)

        Dim serials As String() = Nothing
        Using d As New Dialogs(DialogResult.Yes)
            ' The serial screen drops its first serial, leaving SB-202, so the count falls from
            ' 2/12 to 1/12. Deleting the booking then takes it to 0/12, and the single Yes answers
            ' the first box raised in this block.
            d.OnForm(Of BookingSerialNumbersFrm)(Sub(f)
                                                     f.lvSeriales.Items(0).Selected = True
                                                     f.MIRemove.PerformClick()
                                                     serials = f.lvSeriales.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray()
                                                     f.MitBack.PerformClick()
                                                 End Sub)
            Tap(lines)
            detail.MitViewDetail.PerformClick()
            Assert.Equal({"SB-202"}, serials)
            Assert.Equal("1/12", detail.lblCountOrder.Text)
            Tap(lines)
            detail.MitDeleteBooking.PerformClick()
        End Using
        Assert.Equal("0/12", detail.lblCountOrder.Text)
        booking.Close()
        detail.Close()
        query.Close()
        ' The admin session is restored for the tests that follow.
        LogIn("admin", "admin")
        ' The screens cache the quality states once, for the owner signed in then (Pacifico's here).
        _Definitions.qualityStates = Nothing
    End Sub

End Class
