Imports System.Data
Imports System.Reflection
Imports DalvoDex.BrireRa

''' <summary>The task list and the inbound jobs, through the app's screens.</summary>
Public Class InboundTests

    ''' <summary>
    ''' Every test opens its screens from an admin session.
    ''' </summary>
    Public Sub New()
        LogIn("admin", "admin")
    End Sub

    ''' <summary>Opens the task list as the main menu's Tareas button does, once its task types are in.</summary>
    Private Shared Function OpenTasks() As TasksFrm
        Dim tasks As New TasksFrm
        ' The shared _TasksFrm is set before Show, so screens that return to the task list find
        ' this instance; the full receiving test checks that it is visible afterwards.
        _TasksFrm = tasks
        tasks.Show()
        tasks.Initialize()
        ' CmbTaskType gets its DataSource only after Initialize returns, so messages are pumped
        ' for up to 10 seconds. If the DataSource never arrives, the loop ends at the deadline and
        ' the test fails on a later assertion.
        Dim until As Date = Date.Now.AddSeconds(10)
        While tasks.CmbTaskType.DataSource Is Nothing AndAlso Date.Now < until
            Application.DoEvents()
        End While
        Return tasks
    End Function

    Private Shared Function Rows(ByVal tasks As TasksFrm) As List(Of Panel)
        ' A panel counts as a row only when its Tag holds a task; any other panel in PnlTasks is
        ' skipped.
        Return tasks.PnlTasks.Controls.OfType(Of Panel)().Where(Function(p) TypeOf p.Tag Is VmtTasksVo1SDO).ToList()
    End Function

    ''' <summary>The row of a task, paging forward from the first page until it shows.</summary>
    Private Shared Function RowOf(ByVal tasks As TasksFrm, ByVal taskId As Long) As Panel
        tasks.CmbTaskType.SelectedValue = "IB"
        Do
            Dim row = Rows(tasks).FirstOrDefault(Function(p) CType(p.Tag, VmtTasksVo1SDO).TskId = taskId)
            ' Returns Nothing once the last page is reached without the task (BtnNextRange
            ' disabled), which is how a completed task is shown to be gone.
            If row IsNot Nothing OrElse Not tasks.BtnNextRange.Enabled Then Return row
            tasks.BtnNextRange.PerformClick()
        Loop
    End Function

    ''' <summary>Picks an item of a row's context menu as a tap and hold on the row does.</summary>
    Private Shared Sub ClickRowMenu(ByVal row As Panel, ByVal text As String)
        Dim strip As Panel = row.Controls.OfType(Of Panel)().First()
        Dim menu As ContextMenu = strip.ContextMenu
        ' Setting src_control makes the strip the menu's source control, as a real popup would.
        ' OnPopup then runs the screen's Popup handler, which decides which items are enabled
        ' before the click.
        GetType(ContextMenu).GetField("src_control", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(menu, strip)
        GetType(ContextMenu).GetMethod("OnPopup", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(menu, {EventArgs.Empty})
        ' First throws if no item has that text. The assertion that follows fails if the Popup
        ' handler left the item disabled.
        Dim item As MenuItem = menu.MenuItems.Cast(Of MenuItem)().First(Function(m) m.Text = text)
        Assert.True(item.Enabled, text & " disabled")
        item.PerformClick()
    End Sub

    Private Shared Function StateOf(ByVal taskId As Long) As String
        Dim task = ServiceMobile.findVmtTasksVo1CriteriaByKey(taskId, AndinaOwner, CaliDepot, "admin")
        ' A task that no longer exists gives Nothing, which is how completed tasks are recognized.
        Return If(task Is Nothing, Nothing, task.TskState)
    End Function

    ''' <summary>A control the screen keeps private.</summary>
    Private Shared Function Field(Of T)(ByVal form As Form, ByVal name As String) As T
        ' Unlike the property read in the booking tests, this reads the backing field named "_"
        ' followed by the given name.
        Return CType(form.GetType().GetField("_" & name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form), T)
    End Function

    Private Shared Sub PressKeys(ByVal form As Form, ByVal keys As Keys)
        ' OnKeyUp is raised on the form itself, which is where the Alt+S, Alt+P and Alt+C task
        ' shortcuts are handled.
        GetType(Control).GetMethod("OnKeyUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, {New KeyEventArgs(keys)})
    End Sub

    Private Shared Sub TypeIn(ByVal box As Form, ByVal text As String)
        box.Controls.OfType(Of TextBox)().First().Text = text
        ' The text goes into the box's first TextBox and is confirmed through its AcceptButton;
        ' the cast fails if the AcceptButton is not a Button.
        CType(box.AcceptButton, Button).PerformClick()
    End Sub

    <Fact>
    Public Sub TaskListFiltersByTypeAndPagesByFive()
        Dim tasks = OpenTasks()
        ' The task list refreshes itself every 60000 ms, one minute.
        Assert.Equal(60000, tasks.TimerQueryTask.Interval)
        Assert.True(tasks.TimerQueryTask.Enabled)
        ' Item 0 of the combo is the " - " placeholder, not a real task type.
        Assert.Equal(" - ", CType(tasks.CmbTaskType.Items(0), TmtTaskTypesVOSDO).TttName)

        tasks.CmbTaskType.SelectedValue = "IB"
        Dim first = Rows(tasks)
        Assert.Equal(5, first.Count)
        Assert.All(first, Sub(p) Assert.Equal("IB", CType(p.Tag, VmtTasksVo1SDO).TskTaskType))
        ' The rows stand one below the other.
        Assert.Equal(5, first.Select(Function(p) p.Top).Distinct().Count())
        Dim total As Long = ServiceMobile.getVmTaskVo1RowCount(AndinaOwner, CaliDepot, "admin", "IB")
        Assert.True(total > 5)
        ' The label's total comes from the service's own row count. Because that total is above 5,
        ' a second page exists for the paging checks below.
        Assert.Equal("1 - 5 de " & total, tasks.LblRangeLpn.Text)
        ' The oper's own task is not in the admin's list.
        Assert.DoesNotContain(70011L, ServiceMobile.VmtTasksVo1GetList(0, 100, AndinaOwner, CaliDepot, "admin", "IB").Select(Function(t) t.TskId.Value))

        ' A row shows its state, date and notes (the dock).
        Dim task As VmtTasksVo1SDO = first(0).Tag
        ' Labels from all of the row's inner panels are keyed by Name; ToDictionary throws if two
        ' of them share a name.
        Dim labels = first(0).Controls.OfType(Of Panel)().SelectMany(Function(p) p.Controls.OfType(Of Label)()).ToDictionary(Function(l) l.Name)
        Assert.Equal(task.TskState, labels("LblTaskState1").Text)
        Assert.Equal(task.TskNotes, labels("LblTaskNotes1").Text)
        Assert.Equal(CStr(task.TskEnabledDate), labels("LblTaskdate1").Text)

        tasks.BtnNextRange.PerformClick()
        Assert.StartsWith("6 - ", tasks.LblRangeLpn.Text)
        ' No task on page 2 was on page 1. Refresh keeps the current page instead of going back to
        ' page 1.
        Assert.Empty(Rows(tasks).Select(Function(p) p.Tag).Intersect(first.Select(Function(p) p.Tag)))
        tasks.BtnRefresh.PerformClick()
        Assert.StartsWith("6 - ", tasks.LblRangeLpn.Text)
        tasks.BtnPreviousRange.PerformClick()
        Assert.StartsWith("1 - 5 de", tasks.LblRangeLpn.Text)
        tasks.Close()
    End Sub

    <Fact>
    Public Sub StartingAnInboundTaskPutsItInProgressAndOpensTheReceivingScreen()
        Dim tasks = OpenTasks()
        ClickRowMenu(RowOf(tasks, 70003), "Iniciar")

        Assert.Equal("En proceso", StateOf(70003))
        Assert.True(_InboundOrderLpnCodeFrm.Visible)
        Assert.EndsWith("[70003]", _InboundOrderLpnCodeFrm.LblTitle.Text)
        ' Starting a task stops the list's refresh timer.
        Assert.False(tasks.TimerQueryTask.Enabled)
        _InboundOrderLpnCodeFrm.Hide()
        tasks.Close()
    End Sub

    <Fact>
    Public Sub PausingAndCompletingFromTheRowMenu()
        Dim tasks = OpenTasks()
        ClickRowMenu(RowOf(tasks, 70004), "Pausar")
        Assert.Equal("Pausada", StateOf(70004))
        ' RowOf reads the list again, so the row's Tag shows the new state as well as the service.
        Assert.Equal("Pausada", CType(RowOf(tasks, 70004).Tag, VmtTasksVo1SDO).TskState)

        Using d As New Dialogs(DialogResult.No)
            ClickRowMenu(RowOf(tasks, 70005), "Completar")
        End Using
        ' Answering No to the confirmation leaves task 70005 in its seeded Pausada state.
        Assert.Equal("Pausada", StateOf(70005))
        Using d As New Dialogs(DialogResult.Yes)
            ClickRowMenu(RowOf(tasks, 70005), "Completar")
            Assert.Equal({"¿Desea completar la tarea?"}, d.Messages)
        End Using
        ' After a confirmed Completar the service no longer finds the task, and no page of the
        ' list shows it.
        Assert.Null(StateOf(70005))
        Assert.Null(RowOf(tasks, 70005))
        tasks.Close()
    End Sub

    <Fact>
    Public Sub TaskIdKeysStartPauseAndCompleteTheTypedTask()
        Dim tasks = OpenTasks()
        ' The returned row is not used. The call only selects the IB filter and pages to the task
        ' before the shortcut is pressed.
        RowOf(tasks, 70006)
        ' Alt+S opens an InputBoxFrm that asks for the task id; the handler types 70006 and
        ' accepts it.
        Using d = New Dialogs().OnForm(Of InputBoxFrm)(Sub(f) TypeIn(f, "70006"))
            PressKeys(tasks, Keys.Alt Or Keys.S)
        End Using
        Assert.Equal("En proceso", StateOf(70006))
        _InboundOrderLpnCodeFrm.Hide()

        RowOf(tasks, 70006)
        Using d = New Dialogs().OnForm(Of InputBoxFrm)(Sub(f) TypeIn(f, "70006"))
            PressKeys(tasks, Keys.Alt Or Keys.P)
        End Using
        Assert.Equal("Pausada", StateOf(70006))

        Using d = New Dialogs().OnForm(Of InputBoxFrm)(Sub(f) TypeIn(f, "70006"))
            PressKeys(tasks, Keys.Alt Or Keys.C)
        End Using
        Assert.Null(StateOf(70006))

        ' Not a task id: the message tells why, and nothing changes.
        Using d = New Dialogs().OnForm(Of InputBoxFrm)(Sub(f) TypeIn(f, "LPN-1"))
            ' This Dialogs has no queued answers, so the one message box is closed with OK.
            PressKeys(tasks, Keys.Alt Or Keys.S)
            Assert.Single(d.Messages)
        End Using
        tasks.Close()
    End Sub

    <Fact>
    Public Sub TaskListShortcutsOpenTheLpnQueryAndManualPutaway()
        Dim tasks = OpenTasks()
        tasks.QueryLpn.PerformClick()
        ' Leaving with Atrás must not prevent QueryLpn from opening the screen again.
        _QueryLpnFrm.MIBackForm.PerformClick()
        ' Left with Atrás, it opens again.
        tasks.QueryLpn.PerformClick()
        Assert.True(_QueryLpnFrm.Visible)
        _QueryLpnFrm.Hide()
        tasks.FnPutawayManual.PerformClick()
        Assert.True(_PutawayRsTaskFrm.Visible)
        _PutawayRsTaskFrm.Hide()
        tasks.Close()
    End Sub

    ''' <summary>Starts an IB task from the task list, which opens the receiving screen with it.</summary>
    Private Shared Function Receive(ByVal taskId As Long) As InboundOrderLpnCodeFrm
        Dim tasks = OpenTasks()
        ClickRowMenu(RowOf(tasks, taskId), "Iniciar")
        ' The task list opened here stays open, and each test that uses this helper closes
        ' _TasksFrm at its end.
        Return _InboundOrderLpnCodeFrm
    End Function

    Private Shared Function Attributes(ByVal frm As InboundOrderLpnCodeFrm) As List(Of LanveTec.ComboBoxControl)
        ' One ComboBoxControl per attribute of the item just read sits in PnlDetail; there are
        ' none before an item is read or after a save.
        Return frm.PnlDetail.Controls.OfType(Of LanveTec.ComboBoxControl)().ToList()
    End Function

    Private Shared Function LpnItems(ByVal lpnCode As String) As VinLpnItemsVo4SDO()
        Return ServiceMobile.VinLpnItemsVo4GetList(0, 50, AndinaOwner, CaliDepot, lpnCode, Nothing)
    End Function

    Private Shared Function Received(ByVal orderId As Long, ByVal sku As String) As Decimal
        ' The IolQtyReceived values of every line with that SKU among the first 100 order lines
        ' are added together; .Value throws if a line has no received quantity.
        Return ServiceMobile.findVibInboundOrderlinesVo1Criteria(orderId, 1, 100).Where(Function(l) l.MaiSku = sku).Sum(Function(l) l.IolQtyReceived.Value)
    End Function

    <Fact>
    Public Sub ReceivingAnItemWithAttributesIntoANewLpnAndClosingItAtADock()
        Dim frm = Receive(70001)
        frm.btnCrearSecuenciaLPN.PerformClick()
        Dim lpn As String = frm.TxtLpn.Text
        Assert.StartsWith("LPN", lpn)

        frm.TxtCodigo.Text = "7701234570011"
        PressKey(frm.TxtCodigo)
        ' The barcode resolves to SKU IN-100, and 50 units are proposed.
        Assert.Equal("IN-100", frm.LblSku.Text)
        Assert.Equal("50", frm.txtInboundQty.Text)
        Dim combos = Attributes(frm)
        Assert.Equal({"Color", "Talla"}, combos.Select(Function(c) c.Nombre))
        Assert.Equal({"Rojo", "Azul", "Negro"}, combos(0).Combobox.Items.Cast(Of TmtItemlistValuesVOSDO)().Select(Function(v) v.IlvDescription))
        ' Attribute values are chosen by their ids, not by their text.
        combos(0).Combobox.SelectedValue = 70002L
        combos(1).Combobox.SelectedValue = 70013L
        frm.txtInboundQty.Text = "12"
        ' Two Yes answers cover the confirmations the save raises; the last message is the result.
        Using d As New Dialogs(DialogResult.Yes, DialogResult.Yes)
            frm.MitAceptar.PerformClick()
            Assert.Equal("Entrada guardada con exito", d.Messages.Last())
        End Using
        Assert.Equal(lpn, frm.TxtLpn.Text)
        Assert.Equal("", frm.TxtCodigo.Text)
        ' After a save the LPN is kept, while the code and attribute combos are cleared for the
        ' next item.
        Assert.Empty(Attributes(frm))
        Dim item = LpnItems(lpn).Single()
        Assert.Equal("IN-100", item.MaiSku)
        Assert.Equal(12D, item.LpiQty)
        Assert.Equal(12D, Received(70001, "IN-100"))

        Using d = New Dialogs(DialogResult.Yes).OnForm(Of InputBoxLocationFrm)(
                Sub(f)
                    f.TxtInput.Text = "IR-02"
                    PressKey(f.TxtInput)
                    f.OK_Button.PerformClick()
                End Sub)
            frm.MitCerrarLpn.PerformClick()
        End Using
        Dim closed = ServiceMobile.VinLpnsVo6GetList(AndinaOwner, CaliDepot, lpn)
        Assert.Equal("IR-02", closed.LpnLocation)
        Assert.Equal("Cerrado", closed.LpsDescription)
        ' A closed LPN is cleared from the screen, so the next receipt needs another LPN.
        Assert.Equal("", frm.TxtLpn.Text)

        Using d As New Dialogs(DialogResult.Yes)
            frm.MitFinalizarTarea.PerformClick()
        End Using
        Assert.Null(StateOf(70001))
        ' Finishing removes the task and brings the task list back.
        Assert.True(_TasksFrm.Visible)
        frm.Hide()
        _TasksFrm.Close()
    End Sub

    Private Shared Sub Save(ByVal frm As InboundOrderLpnCodeFrm, ByVal ParamArray expected As String())
        Using d As New Dialogs(DialogResult.Yes, DialogResult.Yes)
            frm.MitAceptar.PerformClick()
            ' Only the last expected.Length messages are compared, and Math.Max stops Skip from
            ' going negative. For example, with two messages (a confirmation and "Entrada guardada
            ' con exito") and one expected text, Skip(1) leaves just the result. With fewer
            ' messages than expected texts, nothing is skipped and Equal fails on the count.
            Assert.Equal(expected, d.Messages.Skip(Math.Max(0, d.Messages.Count - expected.Length)))
        End Using
    End Sub

    <Fact>
    Public Sub ReceivingCountsSerialsAndScannedCodes()
        Dim frm = Receive(70002)
        frm.TxtLpn.Text = "LPN0079002"
        frm.TxtCodigo.Text = "IN-200"
        Using d = New Dialogs().OnForm(Of InboundOrderSerialNumbersFrm)(
                Sub(f)
                    For Each serial In {"TB-001", "TB-002"}
                        f.TxtSerialNumber.Text = serial
                        PressKey(f.TxtSerialNumber)
                    Next
                    f.BtnOk.PerformClick()
                End Sub)
            ' IN-200 is serial-numbered, so reading it opens the serial screen. The two serials
            ' entered become the quantity.
            PressKey(frm.TxtCodigo)
        End Using
        Assert.Equal("2", frm.txtInboundQty.Text)
        ' The quantity is locked at the serial count, so it cannot disagree with the serials.
        Assert.True(frm.txtInboundQty.ReadOnly)
        Save(frm, "Entrada guardada con exito")
        Assert.Equal("", frm.TxtLpn.Text)

        frm.TxtLpn.Text = "LPN0079002"
        frm.TxtCodigo.Text = "IN-100"
        PressKey(frm.TxtCodigo)
        Using d = New Dialogs().OnForm(Of ScanItemCodesFrm)(
                Sub(f)
                    For Each code In {"IN-100", "IN-100", "IN-100"}
                        f.TxtCodeReader.Text = code
                        PressKey(f.TxtCodeReader)
                    Next
                    f.BtnOk.PerformClick()
                End Sub)
            ' MenuItem1 opens the scan screen. Three scans of IN-100 count as 3 units.
            frm.MenuItem1.PerformClick()
        End Using
        Assert.Equal("3", frm.txtInboundQty.Text)
        Save(frm, "Entrada guardada con exito")

        Dim items = LpnItems("LPN0079002").OrderBy(Function(i) i.MaiSku).ToList()
        Assert.Equal({"IN-100", "IN-200"}, items.Select(Function(i) i.MaiSku))
        Assert.Equal({3D, 2D}, items.Select(Function(i) i.LpiQty.Value))
        Dim detail = ServiceMobile.VinLpnItemsVo3GetById(AndinaOwner, CaliDepot, items(1).LpiId)
        ' Ordered by SKU, items(1) is IN-200, and its serials are stored joined by commas.
        Assert.Equal("TB-001,TB-002", detail.LpiSerial)
        frm.Hide()
        _TasksFrm.Close()
    End Sub

    <Fact>
    Public Sub AnItemWithRegulatoryWorksIsReceivedOnlyOnceTheyAreConfirmed()
        Dim frm = Receive(70007)
        Dim notices As String = Nothing
        frm.TxtLpn.Text = "LPN0079007"
        frm.TxtCodigo.Text = "IN-300"
        Using d = New Dialogs().OnForm(Of RegulatoryInfoFrm)(Sub(f) f.Cancel_Button.PerformClick())
            ' Cancelling the regulatory notice discards the read item: both the SKU and the code
            ' are cleared.
            PressKey(frm.TxtCodigo)
        End Using
        Assert.Equal("", frm.LblSku.Text)
        Assert.Equal("", frm.TxtCodigo.Text)

        frm.TxtCodigo.Text = "IN-300"
        Using d = New Dialogs().OnForm(Of RegulatoryInfoFrm)(
                Sub(f)
                    notices = f.TxtNotices.Text
                    f.OK_Button.PerformClick()
                End Sub)
            PressKey(frm.TxtCodigo)
        End Using
        Assert.Contains("- Verificar registro sanitario INVIMA", notices)
        Assert.Contains("- Etiquetar con rotulo de producto inflamable", notices)
        Assert.Equal("IN-300", frm.LblSku.Text)
        ' Accepting the notices proposes lot AL-78 and shows the lot panel.
        Assert.Equal("AL-78", frm.TxtLote.Text)
        Assert.True(frm.PnlLote.Visible)

        ' A known lot brings its dates (sp_batch_info).
        frm.TxtLote.Text = "AL-77"
        ' A KeyPress of Enter (character 13) on the lot box looks the lot up. The dates are
        ' day/month/year, since "01/10/2028" is saved as 1 October 2028.
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm.TxtLote, {New KeyPressEventArgs(ChrW(13))})
        Assert.Equal("01/10/2026", frm.TxtFechaFabricacion.Text)
        Assert.Equal("01/10/2028", frm.TxtFechaVencimiento.Text)
        frm.txtInboundQty.Text = "4"
        Save(frm, "Entrada guardada con exito")
        Dim item = LpnItems("LPN0079007").Single()
        Dim detail = ServiceMobile.VinLpnItemsVo3GetById(AndinaOwner, CaliDepot, item.LpiId)
        Assert.Equal("AL-77", detail.LpiLot)
        Assert.Equal(New Date(2028, 10, 1), detail.LpiExpiryDate.Value)
        frm.Hide()
        _TasksFrm.Close()
    End Sub

    <Fact>
    Public Sub OrderLinesAreListedPickedAndTheirLabelsReprinted()
        Dim frm = Receive(70012)
        frm.btnFindLpnItems.PerformClick()
        Assert.True(frm.pnlItems.Visible)
        ' Single fails unless the order of task 70012 lists exactly one line.
        Dim line = frm.lvItems.Items.Cast(Of ListViewItem)().Single()
        Assert.Equal("IN-100", line.SubItems(3).Text)
        line.Selected = True

        frm.btnPrinterLabels.PerformClick()
        Assert.True(frm.pnlEnregistreQuantite.Visible)
        Assert.Equal("IN-100", frm.txtSkuImprimer.Text)
        ' The print panel proposes the selected line's quantity, 10. Asking for 11 labels is
        ' refused because 11 > 10.
        Assert.Equal("10", frm.txtQuantiteSku.Text)
        frm.txtQuantiteImprimer.Text = "11"
        Using d As New Dialogs()
            frm.btnImprimer.PerformClick()
            Assert.Equal({"La cantidad ingresada es mayor a la cantidad del sku"}, d.Messages)
        End Using
        frm.txtQuantiteImprimer.Text = "3"
        Using d As New Dialogs(DialogResult.Yes)
            frm.btnImprimer.PerformClick()
            Assert.Equal({"Esta seguro que desea Re-imprimir etiquetas"}, d.Messages)
        End Using
        ' After the confirmed reprint of 3 labels, the panel closes.
        Assert.False(frm.pnlEnregistreQuantite.Visible)

        frm.btnSelectItems.PerformClick()
        Assert.False(frm.pnlItems.Visible)
        ' Selecting the line fills the code, reads the item and builds its two attribute combos.
        Assert.Equal("IN-100", frm.TxtCodigo.Text)
        Assert.Equal("IN-100", frm.LblSku.Text)
        Assert.Equal(2, Attributes(frm).Count)
        frm.Hide()
        _TasksFrm.Close()
    End Sub

    <Fact>
    Public Sub MistakesInAReceiptAreRefusedAndNothingIsSaved()
        Dim frm = Receive(70009)
        frm.TxtCodigo.Text = "XX-999"
        Using d As New Dialogs()
            PressKey(frm.TxtCodigo)
            Assert.Equal({"El código ingresado no existe"}, d.Messages)
        End Using

        frm.TxtCodigo.Text = "IN-100"
        PressKey(frm.TxtCodigo)
        ' With the item read but no LPN, the save stops on the LPN check.
        Save(frm, "Es necesario ingresar el Lpn")

        frm.TxtLpn.Text = "LPN0079009"
        frm.txtInboundQty.Text = "41"
        Save(frm, "ENT-018: La cantidad recibida supera la cantidad total!")
        ' The over-quantity refusal happens before anything is stored, so LPN0079009 is never
        ' created.
        Assert.Null(ServiceMobile.VinLpnsVo6GetList(AndinaOwner, CaliDepot, "LPN0079009"))

        ' A closed LPN takes no more stock.
        frm.TxtLpn.Text = "LPN0070001"
        frm.txtInboundQty.Text = "5"
        Save(frm, "ETQ-004: Etiqueta ya existe!")
        ' The closed LPN keeps its 2 items, and the order's received quantity stays 0 through both
        ' refusals.
        Assert.Equal(2, LpnItems("LPN0070001").Length)
        Assert.Equal(0D, Received(70009, "IN-100"))

        ' Back pauses the task.
        Using d As New Dialogs(DialogResult.Yes)
            ' Yes answers the question raised by Atrás.
            frm.MitAtras.PerformClick()
        End Using
        Assert.Equal("Pausada", StateOf(70009))
        frm.Hide()
        _TasksFrm.Close()
    End Sub

    <Fact>
    Public Sub ReceivingByDocumentFindsTheTaskOpensItAndCompletesIt()
        ' As Funciones > Recepcion opens it.
        Dim doc As New RecepcionTareasPorDocumentoFrm
        ' The shared field is set before Show, so the receiving screen opened from here can find
        ' this instance.
        _RecepcionTareasPorDocumentoFrm = doc
        doc.Show()
        doc.Refresh()
        doc.Initialize(False)
        ' Every row must carry an OC-IN- document code in IBO_ORDER.
        Dim rows As DataTable = CType(doc.dsConsulta, DataSet).Tables("recepciontareas")
        Assert.True(rows.Rows.Count >= 5)
        Assert.All(rows.Rows.Cast(Of DataRow)(), Sub(r) Assert.StartsWith("OC-IN-", CStr(r("IBO_ORDER"))))

        Dim code = Field(Of TextBox)(doc, "txtCodigo")
        code.Text = "OC-IN-0008"
        PressKey(code)
        Dim row = rows.Rows.Cast(Of DataRow)().Single()
        ' TskId comes back as a Double, and the column name "PTF_DESCRIPTION " ends with a space
        ' that must be kept to find it.
        Assert.Equal(70008.0, row("TskId"))
        Assert.Equal("Muelle de recepcion I2", row("PTF_DESCRIPTION "))
        Assert.Equal("1 al 1 de 1", doc.LblRange.Text)

        ' A tap on the row's cell, which gives the focus to the cell's edit box.
        doc.Activate()
        Dim grid = Field(Of DataGrid)(doc, "dtgResultado")
        Dim cell = grid.GetCellBounds(0, 0)
        ' The mouse down lands 2 px inside cell (0,0). Focus goes to the cell's edit box, not the
        ' grid, yet Abrir must still open the row without any message.
        GetType(Control).GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {New MouseEventArgs(MouseButtons.Left, 1, cell.X + 2, cell.Y + 2, 0)})
        Assert.False(grid.Focused)
        Using d As New Dialogs()
            doc.MitAbrir.PerformClick()
            Assert.Empty(d.Messages)
        End Using
        Assert.Equal("En proceso", StateOf(70008))
        Dim frm = _InboundOrderLpnCodeFrm
        Assert.True(frm.Visible)
        Assert.EndsWith("[70008]", frm.LblTitle.Text)
        ' [*] lists the order's lines.
        frm.btnFindLpnItems.PerformClick()
        Assert.Equal({"CA-200"}, frm.lvItems.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(3).Text))
        ' Cancelling the lines list returns to the receipt entry.
        frm.btnCancelItems.PerformClick()

        frm.TxtLpn.Text = "LPN0079008"
        frm.TxtCodigo.Text = "CA-200"
        PressKey(frm.TxtCodigo)
        ' Reading CA-200 proposes lot L2311 and its manufacture date; the 12 units are saved as
        ' proposed.
        Assert.Equal("L2311", frm.TxtLote.Text)
        Assert.Equal("15/11/2026", frm.TxtFechaFabricacion.Text)
        Save(frm, "Entrada guardada con exito")
        Assert.Equal(12D, LpnItems("LPN0079008").Single().LpiQty)

        Using d As New Dialogs(DialogResult.Yes)
            frm.MitFinalizarTarea.PerformClick()
        End Using
        Assert.Null(StateOf(70008))
        ' Finishing the task also empties the document screen's table.
        Assert.Equal(0, rows.Rows.Count)
        frm.Hide()
        doc.Close()
    End Sub

    ''' <summary>Opens the inbound orders as Funciones > Ped. Entrada does.</summary>
    Private Shared Function OpenOrders() As InboundOrderViewFrm
        Dim view As New InboundOrderViewFrm
        _BtnInboundOrder = view
        view.Show()
        view.Refresh()
        ' A new FuntionsMenuFrm stands as the parent form, and _BtnInboundOrder is set before Show
        ' so the screens opened from the list can reach it.
        view.Initialize(New FuntionsMenuFrm)
        Return view
    End Function

    Private Shared Function Column(ByVal list As ListView, ByVal index As Integer) As List(Of String)
        Return list.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(index).Text).ToList()
    End Function

    Private Shared Sub Search(ByVal view As InboundOrderViewFrm, ByVal text As String)
        view.txtCriteria.Text = text
        PressKey(view.txtCriteria)
    End Sub

    <Fact>
    Public Sub InboundOrdersAreListedNewestFirstAndSearched()
        Dim view = OpenOrders()
        Dim docs = Column(view.ListView1, 2)
        ' A smaller index means the row is listed higher, so OC-IN-0012 appears before OC-IN-0001.
        Assert.True(docs.IndexOf("OC-IN-0012") < docs.IndexOf("OC-IN-0001"))
        Assert.DoesNotContain("OC-IP-0021", docs)

        Search(view, "Molinos")
        Assert.Equal({"OC-IN-0012", "OC-IN-0008", "OC-IN-0004"}, Column(view.ListView1, 2))
        Assert.Equal("1 al 3 de 3", view.LblRange.Text)
        ' Lines, units, and the 100 received on OC-IN-0004.
        Dim row = view.ListView1.Items(2)
        ' Sub-items 6 and 7 of OC-IN-0004 hold its line count and units.
        Assert.Equal({"1", "500"}, {row.SubItems(6).Text, row.SubItems(7).Text})
        Assert.Equal(100D, VibInboundOrders(2).IboQtyReceived)

        Using d As New Dialogs()
            Search(view, "ZZZ")
            ' A search with no match leaves a message instead of an empty list.
            Assert.Equal({"No hay datos para el filtro seleccionado"}, d.Messages)
        End Using
        view.Close()
    End Sub

    <Fact>
    Public Sub AnInboundOrderIsCreatedWithItsLinesAndCanThenBeReceived()
        Dim view = OpenOrders()
        ' The handlers are registered before MitAgregar, so each modal form (creation, provider
        ' and detail) is driven as soon as it opens; the Using below only stops the timer.
        Dim dialogs As New Dialogs(DialogResult.Yes, DialogResult.Yes)
        Dim buttonsShown As Boolean
        dialogs.OnForm(Of InboundOrderCreateFrm)(
            Sub(f) Later(f,
                Sub()
                    f.txtDocumento.Text = "OC-IN-T23"
                    f.txtOrdenCompra.Text = "PO-T23"
                    f.cmbTipoEntrada.SelectedValue = 70002L
                    f.btnProveedor.PerformClick()
                    Dim page = CType(f.btnAgregar.Parent, TabPage)
                    CType(page.Parent, TabControl).SelectedTab = page
                    ' Records whether Agregar and Eliminar fit inside the Detalle page's client
                    ' area; the assertion is made after the dialogs end.
                    buttonsShown = {f.btnAgregar, f.btnEliminar}.All(Function(b) page.ClientRectangle.Contains(b.Bounds))
                    f.btnAgregar.PerformClick()
                    ' The detail form makes lines IN-200 4, CA-100 24 and IN-100 2+4=6. Removing
                    ' item 1 drops CA-100, which leaves 2 lines and 4+6=10 units.
                    f.ListView1.Items(1).Selected = True
                    f.btnEliminar.PerformClick()
                    f.MitAceptar.PerformClick()
                End Sub))
        dialogs.OnForm(Of InboundOrderProviderFrm)(
            Sub(f) Later(f,
                Sub()
                    f.txtCriteria.Text = "Electronica"
                    PressKey(f.txtCriteria)
                    f.ListView1.Items(0).Selected = True
                    f.MitAceptar.PerformClick()
                End Sub))
        dialogs.OnForm(Of InboundOrderCreateDetailFrm)(
            Sub(f) Later(f,
                Sub()
                    f.txtLpn.Text = "LPN0079023"
                    ' The same item added twice on one LPN makes one line.
                    For Each line In {"IN-200:4", "CA-100:24", "IN-100:2", "IN-100:4"}
                        f.txtSku.Text = line.Split(":"c)(0)
                        ' An Enter KeyPress on the SKU box looks the item up before its quantity
                        ' is set.
                        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.txtSku, {New KeyPressEventArgs(ChrW(13))})
                        f.txtCantidad.Text = line.Split(":"c)(1)
                        f.MitAceptar.PerformClick()
                    Next
                    f.MitAtras.PerformClick()
                End Sub))
        Using dialogs
            view.MitAgregar.PerformClick()
            Assert.Matches("^Pedido No \d+ guardado con exito$", dialogs.Messages.Last())
        End Using
        ' The Detalle page shows its Agregar and Eliminar.
        Assert.True(buttonsShown)

        Dim order = VibInboundOrders(0)
        Assert.Equal("OC-IN-T23", order.IboOrder)
        Assert.Equal("Electronica Andina", order.PrvName)
        Assert.Equal("Importacion", order.IbtDescription)
        Assert.Equal(2L, order.IboLines)
        ' 10 is 4 units of IN-200 plus 6 of IN-100.
        Assert.Equal(10D, order.IboQty)
        Assert.Equal("OC-IN-T23", view.ListView1.Items(0).SubItems(2).Text)

        ' Its receiving task is in the list, and its lines can be received.
        Dim task = ServiceMobile.VmtTasksVo1GetList(0, 100, AndinaOwner, CaliDepot, "admin", "IB").Single(Function(t) t.TskName = "Recepcion OC-IN-T23")
        ' TskOrderId holds the order id as a Decimal, so IboId is converted before comparing.
        Assert.Equal(CDec(order.IboId), task.TskOrderId)
        Dim frm = Receive(task.TskId)
        frm.TxtLpn.Text = "LPN0079023"
        frm.TxtCodigo.Text = "IN-100"
        PressKey(frm.TxtCodigo)
        ' The proposed 6 is the merged IN-100 line: 2 + 4.
        Assert.Equal("6", frm.txtInboundQty.Text)
        frm.txtInboundQty.Text = "5"
        Save(frm, "Entrada guardada con exito")
        Assert.Equal(5D, Received(CLng(order.IboId), "IN-100"))
        frm.Hide()
        _TasksFrm.Close()
        view.Close()
    End Sub

    <Fact>
    Public Sub AnInboundOrderIsEditedWithItsLinesKept()
        ' Cleared so the edit does not start from a creation form left in the shared field by an
        ' earlier test.
        _InboundOrderCreateFrm = Nothing
        Dim view = OpenOrders()
        Search(view, "OC-IN-0006")
        view.ListView1.Items(0).Selected = True
        ' A value of -1 would show that the edit form's handler never ran.
        Dim lines As Integer = -1
        Dim dialogs As New Dialogs(DialogResult.Yes)
        dialogs.OnForm(Of InboundOrderCreateFrm)(
            Sub(f) Later(f,
                Sub()
                    lines = f.ListView1.Items.Count
                    Assert.Equal("OC-IN-0006", f.txtDocumento.Text)
                    Assert.Equal("17/12/2026", f.txtFechaServicio.Text)
                    f.txtNotas.Text = "Revisado"
                    ' Only the notes change; the save must keep the order's single line.
                    f.MitAceptar.PerformClick()
                End Sub))
        Using dialogs
            view.MitEditar.PerformClick()
            Assert.Equal("Pedido No 70006 guardado con exito", dialogs.Messages.Last())
        End Using
        Assert.Equal(1, lines)
        Dim order = VibInboundOrders.Single()
        Assert.Equal("Revisado", order.IboNote)
        ' The unchanged quantity of 96 and IboModifiedBy set to admin show that the edit was saved
        ' under the signed-in user without touching the lines.
        Assert.Equal(96D, order.IboQty)
        Assert.Equal("admin", order.IboModifiedBy)
        view.Close()
    End Sub
End Class
