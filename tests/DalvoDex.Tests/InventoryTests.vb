Imports System.Reflection
Imports DalvoDex.BrireRa

''' <summary>The inventory jobs and the offline counts they rest on, through the app's screens.</summary>
Public Class InventoryTests

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test below starts signed in as admin.
    ''' </summary>
    Public Sub New()
        LogIn("admin", "admin")
    End Sub

    ''' <summary>Resumes a task as TasksFrm.StartTask does before it opens the task's screen, and reads it back.</summary>
    Private Shared Function Start(ByVal taskId As Long) As VmtTasksVo1SDO
        ' A task list is opened and kept in _TasksFrm because the recount test later calls
        ' StartTask on that same instance.
        Dim tasks As New TasksFrm
        _TasksFrm = tasks
        tasks.Show()
        tasks.Initialize()
        ' The task-type combo gets its data source only after Initialize returns, so messages are
        ' pumped until it is set or ten seconds pass; past the deadline the method goes on without
        ' failing.
        Dim until As Date = Date.Now.AddSeconds(10)
        While tasks.CmbTaskType.DataSource Is Nothing AndAlso Date.Now < until
            Application.DoEvents()
        End While
        ' Resuming under the signed-in user's name is what puts the task in process; StateOf reads
        ' "En proceso" for it until a screen completes or pauses it.
        ServiceMobile.TmtTasksResume(taskId, ctx.TscUser.UsrName)
        ' The record read back here is the one each test hands to its screen's Initialize.
        Return ServiceMobile.findVmtTasksVo1CriteriaByKey(taskId, AndinaOwner, CaliDepot, "admin")
    End Function

    ''' <summary>The state of an open task; a completed one leaves the open tasks (Nothing).</summary>
    Private Shared Function StateOf(ByVal taskId As Long) As String
        ' Any task the lookup does not return gives Nothing, which the tests take as proof that
        ' the task was completed.
        Dim task = ServiceMobile.findVmtTasksVo1CriteriaByKey(taskId, AndinaOwner, CaliDepot, "admin")
        Return If(task Is Nothing, Nothing, task.TskState)
    End Function

    Private Shared Function Skus(ByVal frm As InventoryTask4Frm) As String()
        ' Item texts in display order, which is the SKU column; the lot filter and the blank-SKU
        ' rule both show up here as missing rows.
        Return frm.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray()
    End Function

    ''' <summary>
    ''' invTaskId is the inventory task's id, not the task's: task 110002's counts are read under
    ''' 110102 and task 110003's under 110103, with an empty search text.
    ''' </summary>
    Private Shared Function Counts(ByVal invTaskId As Long, ByVal locationId As Decimal) As VinInventoryCountsVo2SDO()
        Return ServiceMobile.VinInventoryTaskCountsByText(invTaskId, locationId, "")
    End Function

    <Fact>
    Public Sub CountTaskWalksItsLocationsSavesADeletableCountAndKeepsTheEmptyFlag()
        Dim task = Start(110002)
        Dim frm As New InventoryTask4Frm
        frm.Show()
        ' The form is shown before Initialize here, while the next test does the reverse.
        frm.Initialize(task, True)
        Assert.Equal("V1-1-1", frm.LblTaskLocation.Text)
        ' Location 1 of the task's 3 lines, the same order the location list confirms later.
        Assert.Equal("1 de 3", frm.LblTaskLocationNavigator.Text)
        Assert.Equal({"CA-100", "VI-300"}, Skus(frm))

        ' Filter on the lot column, then back to all rows.
        frm.cmbFilter.SelectedItem = "Lote"
        frm.txtFilter.Text = "LV01"
        ' OnKeyPress is protected on Control, so reflection raises KeyPress with Enter (char 13)
        ' on the filter box, which applies the filter.
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm.txtFilter, {New KeyPressEventArgs(ChrW(13))})
        Assert.Equal({"VI-300"}, Skus(frm))
        ' Index 0 of the filter combo brings all rows back without pressing Enter.
        frm.cmbFilter.SelectedIndex = 0
        Assert.Equal(2, frm.ListView1.Items.Count)

        ' List view: no quantity is refused, even with one left in the form view; 2 boxes of 24
        ' plus 5 units count 53 of the first row.
        frm.txtQtyFrm.Text = "7"
        ' The 7 in the form-view box does not carry over: after switching to the list view,
        ' Aceptar still reports a missing quantity.
        frm.btnChangeView.PerformClick()
        frm.ListView1.Items(0).Selected = True
        Using d As New Dialogs()
            frm.MitAceptar.PerformClick()
            Assert.Equal({"Es necesario ingresar la cantidad"}, d.Messages)
        End Using
        ' Nothing reached the server from the refused Aceptar.
        Assert.Empty(Counts(110102, 110001D))
        ' Two scans of the row's SKU fill the quantity.
        Using d As New Dialogs()
            ' The handler runs when the scan screen opens; each Enter reads one code, and OK hands
            ' the two scans back as the quantity 2.
            d.OnForm(Of ScanItemCodesFrm)(Sub(f)
                                              For Each code As String In {"CA-100", "CA-100"}
                                                  f.TxtCodeReader.Text = code
                                                  PressKey(f.TxtCodeReader, Keys.Enter)
                                              Next
                                              f.BtnOk.PerformClick()
                                          End Sub)
            frm.MitScanCodes.PerformClick()
        End Using
        Assert.Equal("2", frm.txtQty.Text)
        frm.txtAltQty.Text = "5"
        ' Yes answers the confirmation that Aceptar asks for before saving.
        Using d As New Dialogs(DialogResult.Yes)
            frm.MitAceptar.PerformClick()
        End Using
        ' SubItem 2 holds the counted quantity in base units: 2 × 24 + 5 = 53.
        Assert.Equal("53", frm.ListView1.Items(0).SubItems(2).Text)

        ' The location's counts show it, and deleting it empties them.
        Dim detail As New InventoryTaskDetailFrm
        detail.Show()
        ' The detail screen takes location 110001, the same id the counts are read with.
        detail.Initialize(task, 110001D)
        Dim shown = CType(detail.DataGrid1.DataSource, VinInventoryCountsVo2SDO())
        Assert.Equal(53D, shown.Single().InvcQty)
        ' Deletion acts on the grid's current row, and row 0 is the count just saved.
        detail.DataGrid1.CurrentRowIndex = 0
        Using d As New Dialogs(DialogResult.Yes)
            detail.MitDeleteCount.PerformClick()
        End Using
        ' The grid is rebound after deletion, and the server no longer has the count either.
        Assert.Empty(CType(detail.DataGrid1.DataSource, VinInventoryCountsVo2SDO()))
        Assert.Empty(Counts(110102, 110001D))

        ' Next and previous lines; the empty location keeps its flag.
        frm.BtnNextLine.PerformClick()
        Assert.Equal("V1-1-2", frm.LblTaskLocation.Text)
        frm.BtnNextLine.PerformClick()
        Assert.Equal("3 de 3", frm.LblTaskLocationNavigator.Text)
        ' The third line starts unflagged; the flag set here must survive leaving the line and
        ' coming back.
        Assert.False(frm.chkLocationEmty.Checked)
        frm.chkLocationEmty.Checked = True
        frm.BtnPreviousLine.PerformClick()
        Assert.Equal("V1-1-2", frm.LblTaskLocation.Text)
        frm.BtnNextLine.PerformClick()
        Assert.True(frm.chkLocationEmty.Checked)

        ' The location list goes back to the first line.
        Dim listed As VinInventoryTasklinesVo3SDO() = Nothing
        Using d As New Dialogs()
            ' The rows are captured before row 0 is selected, so the list's order can still be
            ' checked after the dialog closes.
            d.OnForm(Of InventoryTaskLocationsFrm)(Sub(f)
                                                      listed = CType(f.DataGrid1.DataSource, VinInventoryTasklinesVo3SDO())
                                                      f.DataGrid1.CurrentRowIndex = 0
                                                      f.BtnSelect.PerformClick()
                                                  End Sub)
            frm.MitLocationList.PerformClick()
        End Using
        Assert.Equal({"V1-1-1", "V1-1-2", "V1-2-2"}, listed.Select(Function(l) l.LocationCode))
        Assert.Equal("V1-1-1", frm.LblTaskLocation.Text)

        ' Atras pauses the task.
        Using d As New Dialogs()
            ' Leaving through Atras sets the task to "Pausada", which StateOf still finds because
            ' the task stays open.
            frm.MitAtras.PerformClick()
        End Using
        Assert.Equal("Pausada", StateOf(110002))
        frm.Close()
    End Sub

    <Fact>
    Public Sub CountIsConvertedWithTheUnitOfTheRecordCountedAndAtrasClosesTheLocationList()
        Dim task = Start(110011)
        ' Initialized before it is shown, as TasksFrm.StartTask does. The form view shows CA-100,
        ' in boxes of 24.
        Dim frm As New InventoryTask4Frm
        ' Initialize runs before Show here, the order TasksFrm.StartTask uses, unlike in the first
        ' test.
        frm.Initialize(task, True)
        frm.Show()
        frm.txtQtyFrm.Text = "5"
        Using New Dialogs(DialogResult.Yes)
            frm.MitAceptar.PerformClick()
        End Using
        ' VI-300 comes in boxes of 6, while CA-100 stays the list's selected row.
        frm.BtnNextRangeLpn.PerformClick()
        Assert.Equal("VI-300", frm.lblSkuFrm.Text)
        frm.txtQtyFrm.Text = "2"
        Using New Dialogs(DialogResult.Yes)
            frm.MitAceptar.PerformClick()
        End Using
        ' Each count is converted with its own record's box size: 5 × 24 = 120 for CA-100 and 2 ×
        ' 6 = 12 for VI-300; sorting makes the check independent of the server's order.
        Assert.Equal({"CA-100:120", "VI-300:12"}, Counts(110105, 110001D).Select(Function(c) c.MaiSku & ":" & c.InvcQty.Value.ToString("0")).OrderBy(Function(c) c))

        ' Atras closes the location list as Cancelar does.
        Dim closed As Boolean
        Using d As New Dialogs()
            d.OnForm(Of InventoryTaskLocationsFrm)(Sub(f)
                                                      f.MitBackForm.PerformClick()
                                                      ' This is recorded before the next line overwrites
                                                      ' it, so only Atras itself is judged.
                                                      closed = f.DialogResult = DialogResult.Cancel
                                                      ' Setting Cancel ends the modal list in any case, so
                                                      ' the test goes on even if Atras left it open.
                                                      f.DialogResult = DialogResult.Cancel
                                                  End Sub)
            frm.MitLocationList.PerformClick()
        End Using
        Assert.True(closed)
        frm.Close()
    End Sub

    <Fact>
    Public Sub UnexpectedCountIsSavedAtTheLocationAndTheCountScreenReloads()
        Dim task = Start(110003)
        Dim frm As New InventoryTask4Frm
        frm.Show()
        frm.Initialize(task, True)
        ' Task 110003 starts at V1-2-2, a location with no expected rows.
        Assert.Equal("V1-2-2", frm.LblTaskLocation.Text)
        Assert.Empty(Skus(frm))

        Dim add As New InventoryTask3Frm
        add.Initialize(task, frm, "U", 110004, frm.LblTaskLocation.Text)
        add.Show()
        add.TxtLpn.Text = "LPN0110001"
        ' Enter on each box takes the value in; after the SKU lookup, the description is filled
        ' and the lot panel is shown for VI-300.
        PressKey(add.TxtLpn, Keys.Enter)
        add.TxtCodigo.Text = "VI-300"
        PressKey(add.TxtCodigo, Keys.Enter)
        Assert.Equal("Leche en polvo 1 kg", add.TxtDescripcion.Text)
        Assert.True(add.PnlLote.Visible)
        add.txtQty.Text = "3"
        add.TxtLote.Text = "LV09"
        add.TxtFechaFabricacion.Text = "01/02/2026"
        add.TxtFechaVencimiento.Text = "31/02/2027"
        ' A day that does not exist is refused and nothing is saved.
        Using d As New Dialogs()
            add.MitAceptar.PerformClick()
            Assert.Equal({"Es necesario ingresar una fecha de vencimiento valida"}, d.Messages)
        End Using
        ' Counts of task 110003 are kept under inventory task 110103, at location 110004.
        Assert.Empty(Counts(110103, 110004D))

        add.TxtFechaVencimiento.Text = "28/02/2027"
        Using d As New Dialogs(DialogResult.Yes)
            add.MitAceptar.PerformClick()
        End Using
        Assert.Equal(DialogResult.OK, add.DialogResult)
        Dim saved = Counts(110103, 110004D).Single()
        ' 3 boxes of 6 make 18 units, and the LPN code LPN0110001 was resolved to id 110001.
        Assert.Equal(18D, saved.InvcQty)
        Assert.Equal("LV09", saved.InvcItemLot)
        Assert.Equal(110001L, saved.InvcLpnId)

        ' Adicionar: the screen goes back with OK and the count task shows the new row.
        _InventoryTask3Frm = Nothing
        Using d As New Dialogs()
            ' The add screen answers OK at once; that result alone makes the count screen reload
            ' and show the 18 saved above.
            d.OnForm(Of InventoryTask3Frm)(Sub(f) f.DialogResult = DialogResult.OK)
            frm.MitAdicionar.PerformClick()
        End Using
        Assert.Equal({"VI-300"}, Skus(frm))
        Assert.Equal("18", frm.ListView1.Items(0).SubItems(2).Text)
        frm.Close()
    End Sub

    <Fact>
    Public Sub RecountCompletesItsTask()
        Dim task = Start(110005)
        Dim frm As New InventoryTaskReCountFrm
        frm.Show()
        frm.Initialize(task)
        Assert.Equal("V2-1-1", frm.TxtLocationCodeValue.Text)
        Assert.Equal("VI-300", frm.TxtItemCodeValue.Text)
        Assert.Equal("LV02", frm.TxtLote.Text)
        Using d As New Dialogs()
            ' A blank quantity is refused and the task stays in process.
            frm.MitAceptar.PerformClick()
            Assert.Equal({"Es necesario ingresar la cantidad"}, d.Messages)
        End Using
        Assert.Equal("En proceso", StateOf(110005))
        ' 2 boxes of 6; an alternate quantity typed and then hidden again is not counted.
        frm.txtQty.Text = "2"
        frm.btnPanelAltQty.PerformClick()
        frm.txtAltQty.Text = "5"
        frm.btnPanelAltQty.PerformClick()
        Using d As New Dialogs(DialogResult.Yes)
            frm.MitAceptar.PerformClick()
        End Using
        Assert.Null(StateOf(110005))
        ' The recount result is read per task, while completion drops the task from the open ones.
        Assert.Equal(12D, ServiceMobile.VinInventoryTaskRcByTask(110005).ItrcQty)
        frm.Close()
    End Sub

    <Fact>
    Public Sub RecountStartedAgainFromTheTaskListComesToTheFront()
        Dim task = Start(110004)
        ' StartTask is private, so it is called through reflection on the task list that Start
        ' kept.
        Dim startTask = GetType(TasksFrm).GetMethod("StartTask", BindingFlags.NonPublic Or BindingFlags.Instance)
        ' This runs twice: the second start finds the recount screen already open and must still
        ' bring it above the list.
        For Each time In {1, 2}
            startTask.Invoke(_TasksFrm, {task})
            Assert.True(IsAbove(_InventoryTaskReCountFrm, _TasksFrm))
            ' Atras pauses the task and brings the list back in front.
            _InventoryTaskReCountFrm.MitBackForm.PerformClick()
            Assert.True(IsAbove(_TasksFrm, _InventoryTaskReCountFrm))
        Next
        _InventoryTaskReCountFrm.Hide()
        _TasksFrm.Hide()
    End Sub

    <Fact>
    Public Sub CycleCountCompletesItsTask()
        Dim task = Start(110007)
        Dim frm As New InventoryTaskCycleCountingFrm
        frm.Show()
        frm.Initialize(task)
        Assert.Equal("LPN0110005", frm.TxtLpnCodeValue.Text)
        Assert.Equal("VI-100", frm.TxtItemCodeValue.Text)
        ' A non-numeric quantity is refused with this screen's own message, worded differently
        ' from the recount's.
        frm.TxtQtyValue.Text = "x"
        Using d As New Dialogs()
            frm.MitAceptar.PerformClick()
            Assert.Equal({"Debe ingresar la cantidad"}, d.Messages)
        End Using
        Assert.Equal("En proceso", StateOf(110007))
        frm.TxtQtyValue.Text = "24"
        Using d As New Dialogs(DialogResult.Yes)
            frm.MitAceptar.PerformClick()
        End Using
        Assert.Null(StateOf(110007))
        frm.Close()
    End Sub

    <Fact>
    Public Sub ReplenishmentMovesTheQuantityAndCompletesItsTask()
        Dim task = Start(110009)
        Dim frm As New ReplenishTaskFrm
        frm.Show()
        frm.Initialize(task)
        Assert.Equal("LPN0110008", frm.TxtLpnSrcValue.Text)
        Assert.Equal("LPN0110009", frm.TxtLpnDstValue.Text)
        Assert.Equal("VI-300", frm.TxtItemCodeValue.Text)

        ' More than the source LPN holds is refused and nothing moves.
        frm.TxtQtyValue.Text = "61"
        Using d As New Dialogs(DialogResult.Yes)
            frm.MitAceptar.PerformClick()
            Assert.Contains(d.Messages, Function(m) m.StartsWith("ENT-018"))
        End Using
        Assert.Equal("En proceso", StateOf(110009))

        frm.TxtQtyValue.Text = "15"
        Using d As New Dialogs(DialogResult.Yes)
            frm.MitAceptar.PerformClick()
        End Using
        Assert.Null(StateOf(110009))
        ' Source 60 − 15 = 45; each LPN holds a single item line, since Single would fail
        ' otherwise.
        Assert.Equal(45D, ServiceMobile.VinLpnItemsVo4GetList(0, 10, AndinaOwner, CaliDepot, "LPN0110008").Single().LpiQty)
        Assert.Equal(15D, ServiceMobile.VinLpnItemsVo4GetList(0, 10, AndinaOwner, CaliDepot, "LPN0110009").Single().LpiQty)

        ' Atras on another one pauses it.
        Dim other = Start(110008)
        ' The same form is initialized again with another task instead of opening a new one.
        frm.Initialize(other)
        Using d As New Dialogs()
            frm.MitBackForm.PerformClick()
        End Using
        Assert.Equal("Pausada", StateOf(110008))
        frm.Close()
    End Sub

    <Fact>
    Public Sub InventoryLineStringFillsTheListWithOneRowPerRecord()
        Dim frm As New InventoryTask4Frm
        frm.Show()
        Dim record As String = "0^5001^1^CA-100^Cuaderno^^1^Unidad^2^Caja^24^2^Caja^24^LPN0000001^L1^^^^^Disponible^7"
        frm.SetTaskLocationContent("9;1;A1-1-1;2;4;N;" & String.Join("^", Enumerable.Range(0, 22).Select(Function(i) "H" & i & ",10")) & ";" &
                                   record & "|" & record.Replace("CA-100", ""))
        Assert.Equal("A1-1-1", frm.LblTaskLocation.Text)
        Assert.Equal("2 de 4", frm.LblTaskLocationNavigator.Text)
        Assert.True(frm.BtnPreviousLine.Enabled)
        Assert.True(frm.BtnNextLine.Enabled)
        ' A record with a blank SKU is skipped; headers 0-2 are hidden, so the list has 19 columns.
        Assert.Equal({"CA-100"}, Skus(frm))
        Assert.Equal(19, frm.ListView1.Columns.Count)
        Assert.Equal("LPN0000001", frm.ListView1.Items(0).SubItems(11).Text)
        Assert.Equal(record, frm.ListView1.Items(0).Tag)

        ' Flag Y shows the empty-location view.
        frm.SetTaskLocationContent("9;1;A1-1-1;;4;Y;x;")
        Assert.Equal("0 de 4", frm.LblTaskLocationNavigator.Text)
        Assert.True(frm.chkLocationEmty.Checked)
        Assert.False(frm.ListView1.Visible)
        frm.Close()
    End Sub

    <Fact>
    Public Sub OfflineCountIsKeptLocallyAndReachesTheServerWhenSent()
        Dim task = Start(110001)
        ' Offline mode makes the add screen save into local storage; Finally restores it so later
        ' tests work online.
        WorkOffline = True
        Try
            Dim add As New InventoryTask3Frm
            add.Initialize(task, Nothing, "U", 110003, "V1-2-1")
            add.Show()
            add.TxtCodigo.Text = "VI-100"
            PressKey(add.TxtCodigo, Keys.Enter)
            ' Zero is refused before anything is saved.
            add.txtQty.Text = "0"
            Using d As New Dialogs()
                add.MitAceptar.PerformClick()
                Assert.Equal({"La cantidad ingresada no es permitida"}, d.Messages)
            End Using
            add.txtQty.Text = "4"
            Using d As New Dialogs(DialogResult.Yes)
                add.MitAceptar.PerformClick()
            End Using
        Finally
            WorkOffline = False
        End Try
        Dim local As New ServiceLocal
        ' The 4 entered is stored as 40 in base units and stays pending until it is sent.
        Assert.Contains(local.TinInventoryCountsGetPendingList(), Function(c) c.INVC_TASK_ID = 110001 AndAlso c.INVC_QTY = 40D)
        ' Inventory task 110101 belongs to task 110001; nothing for VI-100 is on the server yet.
        Assert.Empty(Counts(110101, 110003D).Where(Function(c) c.MaiSku = "VI-100"))

        ' SendData pushes the pending counts; afterwards the local list is empty and the server
        ' shows the same 40.
        _Jobs.serviceRemote.SendData()
        Assert.Empty(local.TinInventoryCountsGetPendingList())
        Assert.Equal(40D, Counts(110101, 110003D).Single(Function(c) c.MaiSku = "VI-100").InvcQty)
    End Sub

End Class
