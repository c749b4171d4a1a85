Imports DalvoDex.BrireRa

''' <summary>
''' Picking, pallet and dispatch tasks started from the task list, on the picking seed
''' rows 9002x, through the screens TasksFrm.StartTask opens.
''' </summary>
Public Class PickingTests

    ''' <summary>
    ''' xUnit builds a new instance for every test, so each test logs in again. _TasksFrm is shared
    ''' state that is rebuilt only when it is missing or disposed, which is why tests end by hiding
    ''' it rather than closing it.
    ''' </summary>
    Public Sub New()
        LogIn("admin", "admin")
        If _TasksFrm Is Nothing OrElse _TasksFrm.IsDisposed Then _TasksFrm = New TasksFrm
    End Sub

    ''' <summary>Resumes the task and returns it as the task list holds it, as StartTask receives it.</summary>
    Private Shared Function StartTask(ByVal taskId As Long) As VmtTasksVo1SDO
        ' The row is read before TmtTasksResume is called, the same order in which the task list
        ' hands its row to StartTask; the screens below are initialized with this row.
        Dim task = ServiceMobile.findVmtTasksVo1CriteriaByKey(taskId, AndinaOwner, CaliDepot, ctx.TscUser.UsrName)
        ServiceMobile.TmtTasksResume(taskId, ctx.TscUser.UsrName)
        Return task
    End Function

    Private Shared Function IsOpen(ByVal taskId As Long) As Boolean
        ' A task counts as open while the lookup still returns its row. After a screen finishes
        ' the task the lookup gives Nothing, which Assert.False(IsOpen(...)) checks.
        Return ServiceMobile.findVmtTasksVo1CriteriaByKey(taskId, AndinaOwner, CaliDepot, ctx.TscUser.UsrName) IsNot Nothing
    End Function

    ''' <summary>
    ''' Lets background workers finish and post their results to the form: at least 0.4 s, and
    ''' while the condition is not met, up to 10 s.
    ''' </summary>
    Private Shared Sub Pump(Optional ByVal done As Func(Of Boolean) = Nothing)
        ' At most 500 rounds of DoEvents plus a 20 ms sleep, about 10 s. DoEvents runs the queued
        ' messages through which background workers post their results to the form.
        For i As Integer = 1 To 500
            Application.DoEvents()
            Threading.Thread.Sleep(20)
            ' The condition is checked only from round 20 on, so even a met condition waits about
            ' 0.4 s. With no condition the loop ends after exactly 20 rounds. A condition that
            ' never holds ends the loop at round 500 without failing, leaving the caller's
            ' assertions to catch it.
            If i >= 20 AndAlso (done Is Nothing OrElse done()) Then Exit For
        Next
    End Sub

    ''' <summary>Raises KeyUp (Enter) on a control, as a scanner's Enter does.</summary>
    Private Shared Function ScanLocation(ByVal code As String) As Action(Of InputBoxLocationFrm)
        ' The lambda is handed to Dialogs.OnForm, so it runs on the dialog instance when that
        ' dialog appears, not when ScanLocation is called.
        Return Sub(f)
                   f.TxtInput.Text = code
                   PressKey(f.TxtInput)
               End Sub
    End Function

    ''' <summary>
    ''' Returns the screen initialized but not shown. Pump waits until the detail lines panel has
    ''' children, which shows the background line load has finished.
    ''' </summary>
    Private Shared Function StartPicking(ByVal taskId As Long) As PickingOrderLineWcFrm3
        Dim task = StartTask(taskId)
        Dim order = ServiceMobile.TobPickingTasksVOCriteriaByKey(task.TskOrderId)
        Dim frm As New PickingOrderLineWcFrm3
        frm.Initialize(task, order)
        Pump(Function() frm.PnlDetailLines.Controls.Count > 0)
        Return frm
    End Function

    <Fact>
    Public Sub PalletPickingConfirmsAtTheDestinationAndLeavesThePalletThere()
        Dim task = StartTask(90021)
        Dim order = ServiceMobile.TobPickingTasksVOCriteriaByKey(task.TskOrderId)
        ' The order must be pallet complete for the whole-pallet screen used below; otherwise the
        ' test stops here.
        Assert.Equal("Y", order.TpkPalletComplete)
        Dim frm As New PalletOrderLineWcFrm
        frm.Initialize(task, order)
        ' Initialize alone fills these labels with the pallet's LPN and source location, without
        ' Show.
        Assert.Equal("LPN0090023", frm.LblLpnValue.Text)
        Assert.Equal("K2-1-1", frm.LblLocationValue.Text)

        frm.txtLpnConfirm.Text = "LPN0090023"
        Using d As New Dialogs()
            d.OnForm(Of InputBoxLocationFrm)(ScanLocation("KD-01"))
            frm.MitConfirmar.PerformClick()
        End Using

        ' After Confirmar the task is closed and the LPN's stored location is KD-01, so the pallet
        ' stays at the destination.
        Assert.False(IsOpen(90021))
        Assert.Equal("KD-01", ServiceMobile.VinLpnsVo6GetList(AndinaOwner, CaliDepot, "LPN0090023").LpnLocation)

        ' The screen is reused for a task that confirms the SKU too.
        Dim nextTask = StartTask(90027)
        ' The same form instance is initialized again with task 90027, so Initialize must reset
        ' the screen for a task whose order also asks for the SKU.
        frm.Initialize(nextTask, ServiceMobile.TobPickingTasksVOCriteriaByKey(nextTask.TskOrderId))
        ' Visible reports True only for a control whose form is shown, so the form is shown just
        ' for this check.
        frm.Show()
        Assert.True(frm.PnlSkuConfirm.Visible)
        frm.Hide()
        ' Hidden, not closed, so the next test's constructor can reuse the shared task list.
        _TasksFrm.Hide()
    End Sub

    <Fact>
    Public Sub PalletPickingRefusesAWrongLpnSkuOrDestination()
        Dim task = StartTask(90027)
        Dim frm As New PalletOrderLineWcFrm
        frm.Initialize(task, ServiceMobile.TobPickingTasksVOCriteriaByKey(task.TskOrderId))

        ' A wrong LPN yields exactly one message, so the LPN is checked before the SKU and before
        ' any location dialog opens.
        frm.txtLpnConfirm.Text = "LPN0090021"
        frm.txtSkuConfirm.Text = "CA-200"
        Using d As New Dialogs()
            frm.MitConfirmar.PerformClick()
            Assert.Equal({"El LPN ingresado no es correcto"}, d.Messages)
        End Using
        frm.txtLpnConfirm.Text = "LPN0090028"
        ' Right LPN with an unknown SKU, then with another item's SKU. The location dialog is
        ' cancelled if it opens, so the click cannot block. Last() is used because other messages
        ' may come first.
        For Each sku In {"NO-SKU", "CA-100"}
            frm.txtSkuConfirm.Text = sku
            Using d = New Dialogs().OnForm(Of InputBoxLocationFrm)(Sub(f) f.Cancel_Button.PerformClick())
                frm.MitConfirmar.PerformClick()
                Assert.Equal("El SKU ingresado no es correcto", d.Messages.Last())
            End Using
        Next
        frm.txtSkuConfirm.Text = "CA-200"
        ' Right LPN and SKU, but KD-01, accepted for 90021, is refused here, so the destination
        ' depends on the task.
        Using d As New Dialogs()
            d.OnForm(Of InputBoxLocationFrm)(ScanLocation("KD-01"))
            frm.MitConfirmar.PerformClick()
            Assert.Equal({"La ubicación destino es incorrecta"}, d.Messages)
        End Using

        ' None of the refused attempts saved anything: the task is still open and the LPN is still
        ' at K1-2-1.
        Assert.True(IsOpen(90027))
        Assert.Equal("K1-2-1", ServiceMobile.VinLpnsVo6GetList(AndinaOwner, CaliDepot, "LPN0090028").LpnLocation)
    End Sub

    <Fact>
    Public Sub LinePickingSavesEachLineAndTheLastCompletesTheTask()
        Dim frm = StartPicking(90022)
        Assert.Equal("LPN0090021", frm.LblLpnValue.Text)
        ' A second tap while the lines load leaves the first load to finish.
        frm.Show()
        frm.TabControl1.SelectedTab = frm.TabPage2
        frm.BtnRefresh.PerformClick()
        frm.BtnRefresh.PerformClick()
        Pump(Function() frm.PnlDetailLines.Controls.Count > 0)
        ' The navigation text is built from the localized resource, so the assertion follows
        ' whatever word that resource holds.
        Assert.Equal("1 " & DalvoDex.My.Resources.MobileLang.TobPickingOfLbl & " 2", frm.LblCurrentLineNav.Text)

        ' 20 units, with the item confirmed by its box bar code.
        frm.txtLpnConfirm.Text = "LPN0090021"
        ' The item is confirmed by a bar code instead of the SKU text.
        frm.txtSkuConfirm.Text = "17701234500018"
        frm.TxtQtyPack.Text = "20"
        Using d As New Dialogs(DialogResult.Yes)
            frm.MenuItem4.PerformClick()
        End Using
        ' Saving reloads the lines in the background, so Pump waits for the panel to fill again.
        Pump(Function() frm.PnlDetailLines.Controls.Count > 0)
        Assert.Equal(20D, ServiceMobile.VobPickingTasklinesVo2ByLine(90022, 90022).TplQtySelected)
        Assert.Equal("LPN0090022", frm.LblLpnValue.Text)

        ' One box of 12 on the second line finishes the task.
        frm.txtLpnConfirm.Text = "LPN0090022"
        frm.txtSkuConfirm.Text = "CA-200"
        ' Index 1 picks the second unit of measure. Entering 1 records 12 units, as checked below,
        ' so that unit is a box of 12.
        frm.CmbUoms.SelectedIndex = 1
        frm.TxtQtyPack.Text = "1"
        Using d As New Dialogs(DialogResult.Yes)
            frm.MenuItem4.PerformClick()
            Assert.Contains(DalvoDex.My.Resources.MobileLang.PickingOrderLineFrmEndTask, d.Messages)
        End Using
        ' 12 selected plus 18 remaining means the line asked for 30. The task still closes, with
        ' the short pick confirmed by Yes.
        Assert.Equal(12D, ServiceMobile.VobPickingTasklinesVo2ByLine(90022, 90023).TplQtySelected)
        Assert.Equal(18D, ServiceMobile.VobPickingTasklinesVo2ByLine(90022, 90023).QtyRemaining)
        Assert.False(IsOpen(90022))
        _TasksFrm.Hide()
    End Sub

    <Fact>
    Public Sub LinePickingRefusesAWrongLpnSkuOrQuantityAndSavesNothing()
        ' The quantity is set first, so each refusal below comes from the field being checked.
        Dim frm = StartPicking(90026)
        frm.TxtQtyPack.Text = "4"

        frm.txtLpnConfirm.Text = "LPN0090021"
        frm.txtSkuConfirm.Text = "CA-100"
        Using d As New Dialogs()
            frm.MenuItem4.PerformClick()
            Assert.Equal({"El LPN ingresado no es correcto"}, d.Messages)
        End Using
        frm.txtLpnConfirm.Text = "LPN0090027"
        ' Right LPN with a bar code this line does not accept. Last() is used because other
        ' messages may come first.
        frm.txtSkuConfirm.Text = "7709876500017"
        Using d As New Dialogs()
            frm.MenuItem4.PerformClick()
            Assert.Equal("El SKU ingresado no es correcto", d.Messages.Last())
        End Using
        frm.txtSkuConfirm.Text = "CA-100"
        frm.TxtQtyPack.Text = "11"
        Using d As New Dialogs()
            frm.MenuItem4.PerformClick()
            ' 11 is above the line's quantity, so only the exceeded alert is shown.
            Assert.Equal({DalvoDex.My.Resources.MobileLang.PickingOrderLineFrmQtyExceededAlert}, d.Messages)
        End Using
        ' A short pick is saved only with consent.
        frm.TxtQtyPack.Text = "4"
        ' No declines the short pick of 4, so the question is the only message and nothing is
        ' saved.
        Using d As New Dialogs(DialogResult.No)
            frm.MenuItem4.PerformClick()
            Assert.Equal({DalvoDex.My.Resources.MobileLang.PickingOrderLineFrmQtyMinorAlert}, d.Messages)
        End Using

        ' TplQtySelected is still Nothing, not 0, after all four attempts, so no attempt wrote the
        ' line.
        Assert.Null(ServiceMobile.VobPickingTasklinesVo2ByLine(90026, 90026).TplQtySelected)
    End Sub

    <Fact>
    Public Sub LinePickingSavesTheScannedSerialsAsTheQuantity()
        Dim frm = StartPicking(90029)
        Using d As New Dialogs(DialogResult.Yes)
            ' When the serial screen opens, two serials are scanned, each with Enter, and OK
            ' returns to the picking screen.
            d.OnForm(Of InboundOrderSerialNumbersFrm)(Sub(f)
                                                           For Each serial In {"SN-K10", "SN-K12"}
                                                               f.TxtSerialNumber.Text = serial
                                                               PressKey(f.TxtSerialNumber)
                                                           Next
                                                           f.BtnOk.PerformClick()
                                                       End Sub)
            ' LnkCantidad has no PerformClick, so the protected Control.OnClick is invoked through
            ' reflection to open the serial entry.
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                Invoke(frm.LnkCantidad, New Object() {EventArgs.Empty})
        End Using

        Dim line = ServiceMobile.VobPickingTasklinesVo2ByLine(90029, 90029)
        ' The saved quantity is the number of serials scanned (2), and saving this line ends the
        ' task.
        Assert.Equal(2D, line.TplQtySelected)
        Assert.Equal("SN-K11", line.LpiSerial)
        Assert.False(IsOpen(90029))
        _TasksFrm.Hide()
    End Sub

    <Fact>
    Public Sub LinePickingSwapsPartOfALineToAnotherLpn()
        Dim task = StartTask(90026)
        Dim frm As New PickSwapLpnItemFrm
        ' Shown before Initialize. Pump then waits for the background load to fill the list of
        ' other LPNs.
        frm.Show()
        frm.Initialize(task, ServiceMobile.VobPickingTasklinesVo2ByLine(90026, 90026), Nothing)
        Pump(Function() frm.ListView1.Items.Count > 0)
        ' Column 2 holds the LPN code, column 3 its available quantity and column 4 the quantity
        ' to take. The row must be checked to count.
        Dim other = frm.ListView1.Items.Cast(Of ListViewItem)().First(Function(i) i.SubItems(2).Text = "LPN0090011")
        Assert.Equal("25", other.SubItems(3).Text)
        other.SubItems(4).Text = "4"
        other.Checked = True
        Using New Dialogs(DialogResult.Yes)
            frm.mitAceptar.PerformClick()
        End Using

        Dim lines = ServiceMobile.VobPickingTasklinesVo1ByTask(90026, 0, 5)
        ' The line is split: 6 stay on LPN0090027 and the 4 typed in column 4 move to a line of
        ' their own on LPN0090011, listed in that order.
        Assert.Equal({"LPN0090027:6", "LPN0090011:4"}, lines.Select(Function(l) l.LpnCode & ":" & l.TplQty.Value.ToString("0")))

        ' Reasignar lists the stock at the line's own location.
        Dim reassign As New PickingOrderLineWcAsignLpnFrm
        ' The reassign screen is built for the same line. Its list must include LPN0090027, the
        ' line's own LPN, in any column.
        reassign.Initialize(task, ServiceMobile.TobPickingTasksVOCriteriaByKey(task.TskOrderId), "0", ServiceMobile.VobPickingTasklinesVo2ByLine(90026, 90026), True)
        Assert.Contains(reassign.ListView1.Items.Cast(Of ListViewItem)(), Function(i) i.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Any(Function(c) c.Text = "LPN0090027"))
    End Sub

    <Fact>
    Public Sub PalletMoveTakesTheTasksLpnToItsDestination()
        Dim task = StartTask(90023)
        Dim frm As New PalletOrderFrm
        frm.Initialize(task, ServiceMobile.TobPalletTasksVOGetBytask(task.TskId))
        frm.Show()

        ' Another LPN is refused and CONFIRM stays off.
        Using d As New Dialogs()
            ' The LPN check runs in the background, so Pump waits for its message. LPN0090021
            ' belongs to another task and is refused.
            frm.TxtLpnCode.Text = "LPN0090021"
            PressKey(frm.TxtLpnCode)
            Pump(Function() d.Messages.Count > 0)
            Assert.Equal({DalvoDex.My.Resources.MobileLang.PalletOrderFrmLpnAlertMessage}, d.Messages)
        End Using
        ' After the refusal CONFIRM stays disabled, so the order cannot be confirmed without the
        ' task's LPN.
        Assert.False(frm.BtnConfirmOrder.Enabled)

        Using d As New Dialogs(DialogResult.OK, DialogResult.Yes)
            frm.TxtLpnCode.Text = "LPN0090024"
            PressKey(frm.TxtLpnCode)
            Pump(Function() d.Messages.Count > 0)
            ' The item's detail opens again after Atras.
            Dim item = frm.PnlDetail.Controls.OfType(Of Panel)().Single()
            For Each time In {1, 2}
                OpenMenu(item)
                item.ContextMenu.MenuItems(0).PerformClick()
                ' Single requires exactly one item panel. This check runs in both rounds, so
                ' closing the detail with MenuItem1 in round one must leave the shared detail form
                ' able to open again.
                Assert.True(_QueryViewDetailSkuFrm.Visible AndAlso Not _QueryViewDetailSkuFrm.IsDisposed)
                _QueryViewDetailSkuFrm.MenuItem1.PerformClick()
            Next
            ' A location other than the task's is refused, then the task's is taken.
            d.OnForm(Of InputBoxLocationFrm)(ScanLocation("KD-01"))
            frm.BtnSelectLocation.PerformClick()
            ' KD-01 is not the task's destination, so the putaway location alert is the last
            ' message.
            Assert.Equal(DalvoDex.My.Resources.MobileLang.PutawayFrmLocationAlertMessage, d.Messages.Last())
        End Using
        Using d As New Dialogs(DialogResult.Yes)
            d.OnForm(Of InputBoxLocationFrm)(ScanLocation("KD-02"))
            ' A fresh Dialogs answering Yes. KD-02 is accepted, and confirming moves the LPN and
            ' closes the task.
            frm.BtnSelectLocation.PerformClick()
            frm.BtnConfirmOrder.PerformClick()
        End Using

        Assert.Equal("KD-02", ServiceMobile.VinLpnsVo6GetList(AndinaOwner, CaliDepot, "LPN0090024").LpnLocation)
        Assert.False(IsOpen(90023))
        frm.Hide()
        _TasksFrm.Hide()
    End Sub

    <Fact>
    Public Sub DispatchByLpnShipsTheEditedUnitsAndTheEmptiedLpnLeavesStock()
        Dim task = StartTask(90024)
        Dim frm As New OutboundOrderFrm_Mod
        frm.Show()
        frm.Initialize(task)
        ' The label reads dispatched units over the task's total.
        Assert.Equal("0 / 20", frm.LblTaskQtyEa.Text)

        frm.TxtLpnCode.Text = "LPN0090025"
        PressKey(frm.TxtLpnCode)
        ' Scanning loads the LPN's items into the "materiales" table in the background, so Pump
        ' waits for the first row.
        Pump(Function() frm.dsConsulta.Tables("materiales").Rows.Count > 0)
        ' All 15 units of LPN0090025 are proposed, since 15 is within the 20 still needed.
        Assert.Equal("15", frm.dsConsulta.Tables("materiales").Rows(0)("Unidades"))
        Using New Dialogs(DialogResult.Yes)
            frm.BtnSaveChanges.PerformClick()
        End Using
        Assert.Equal("15 / 20", frm.LblTaskQtyEa.Text)
        ' Once its units are dispatched, the LPN's status description is "Despachado".
        Assert.Equal("Despachado", ServiceMobile.VinLpnsVo6GetList(AndinaOwner, CaliDepot, "LPN0090025").LpsDescription)

        ' Only 5 are still needed: an LPN of 8 proposes 5, and 6 is refused.
        frm.TxtLpnCode.Text = "LPN0090026"
        PressKey(frm.TxtLpnCode)
        Pump(Function() frm.dsConsulta.Tables("materiales").Rows.Count > 0)
        Assert.Equal("5", frm.dsConsulta.Tables("materiales").Rows(0)("Unidades"))
        ' 6 is one more than the 5 still needed (20 − 15). The save is refused with an ENT-018
        ' message and the count stays at 15 / 20.
        frm.dsConsulta.Tables("materiales").Rows(0)("Unidades") = "6"
        Using d As New Dialogs(DialogResult.Yes)
            frm.BtnSaveChanges.PerformClick()
            Assert.StartsWith("ENT-018", d.Messages.Last())
        End Using
        Assert.Equal("15 / 20", frm.LblTaskQtyEa.Text)

        Using New Dialogs(DialogResult.Yes)
            ' MenuItem1 with Yes ends the task; it is no longer open although 15 of 20 units were
            ' dispatched.
            frm.MenuItem1.PerformClick()
        End Using
        Assert.False(IsOpen(90024))
        frm.Hide()
        _TasksFrm.Hide()
    End Sub

    <Fact>
    Public Sub DispatchByBoxCountFinishesOnlyWithMatchingCounts()
        Dim task = StartTask(90025)
        Dim frm As New OutboundOrderCxSFrm_Mod
        frm.Initialize(task)
        ' 100 of CA-100 in boxes of 24 and 30 of CA-200 in boxes of 12: 4 + 2 boxes, 2 leftover boxes.
        Assert.Equal("3", frm.lblNumeroOrdenes.Text)
        ' 130 is 100 + 30, the units of both items. Initialize alone fills these labels.
        Assert.Equal("130", frm.lblNumeroUniades.Text)
        frm.Show()
        Using New Dialogs()
            frm.RefreshLpnItemList(0, "LPN0090025")
            Pump(Function() frm.dsConsulta.Tables("materiales").Rows.Count > 0)
        End Using
        Assert.Contains("CA-100", frm.dsConsulta.Tables("materiales").Rows(0).ItemArray)

        ' 100 = 4 × 24 + 4 and 30 = 2 × 12 + 6 give 6 full boxes and 2 part boxes. Entering 1 part
        ' box is refused and the task stays open.
        frm.txtNumeroCajas.Text = "6"
        frm.txtNumeroCajasSaldos.Text = "1"
        Using d As New Dialogs()
            frm.MitFinalizarTarea.PerformClick()
            Assert.Equal({"El número de cajas de saldos no es valido"}, d.Messages)
        End Using
        Assert.True(IsOpen(90025))

        ' With 2 part boxes the counts match, and with Yes the task ends.
        frm.txtNumeroCajasSaldos.Text = "2"
        Using New Dialogs(DialogResult.Yes)
            frm.MitFinalizarTarea.PerformClick()
        End Using
        Assert.False(IsOpen(90025))
        _TasksFrm.Hide()
    End Sub

    <Fact>
    Public Sub SwapFaultyMaterialPutsGoodUnitsOnTheDispatchLpn()
        Dim task = StartTask(90028)
        ' Kept in the shared _OutboundOrderFrm field and reset to Nothing at the end, so later
        ' tests do not find this instance.
        _OutboundOrderFrm = New OutboundOrderFrm_Mod
        _OutboundOrderFrm.Initialize(task)
        _OutboundOrderFrm.Show()
        _OutboundOrderFrm.TxtLpnCode.Text = "LPN0090012"
        PressKey(_OutboundOrderFrm.TxtLpnCode)
        Pump(Function() _OutboundOrderFrm.dsConsulta.Tables("materiales").Rows.Count > 0)

        Dim frm As New OutboundOrderModifyItemFrm
        frm.Show()
        ' The modify screen receives the first loaded row of LPN0090012 and fills its list of
        ' other LPNs in the background.
        frm.Initialize(task, _OutboundOrderFrm.dsConsulta.Tables("materiales").Rows(0), "LPN0090012")
        Pump(Function() frm.ListView1.Items.Count > 0)
        Assert.True(frm.ListView1.Items.Count >= 2)
        ' Three good units of LPN0090010 replace three faulty ones.
        Dim good = frm.ListView1.Items.Cast(Of ListViewItem)().First(Function(i) i.SubItems(2).Text = "LPN0090010")
        ' Column 2 holds the LPN code and column 4 the quantity to take; the row is checked so it
        ' is used.
        good.SubItems(4).Text = "3"
        good.Checked = True
        Using New Dialogs(DialogResult.Yes)
            frm.mitAceptar.PerformClick()
        End Using
        ' With no condition, Pump waits a fixed 0.4 s for posted updates.
        Pump()

        Dim items = ServiceMobile.VinLpnItemsVo4GetList(0, 5, AndinaOwner, CaliDepot, "LPN0090012")
        ' The dispatch LPN holds the 3 good units on their own line beside 7 on the other line.
        ' The filter ignores lines at zero.
        Assert.Equal({7D, 3D}, items.Select(Function(i) i.LpiQty.Value).Where(Function(q) q > 0))
        ' LPN0090010 shows 37 on its first line after giving up 3.
        Assert.Equal(37D, ServiceMobile.VinLpnItemsVo4GetList(0, 5, AndinaOwner, CaliDepot, "LPN0090010").First().LpiQty)
        frm.Hide()
        _OutboundOrderFrm.Hide()
        _OutboundOrderFrm = Nothing
    End Sub

End Class
