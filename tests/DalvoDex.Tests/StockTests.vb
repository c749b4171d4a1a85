Imports System.Reflection
Imports Lang = DalvoDex.My.Resources.MobileLang
Imports DalvoDex.BrireRa

''' <summary>
''' Putaway, stock movements and queries, through the app's screens,
''' on the stock area's seed rows (ids 80000-89999), each test on its own LPNs.
''' </summary>
Public Class StockTests

    ''' <summary>
    ''' xUnit builds a new instance for every test, so each test logs in again.
    ''' </summary>
    Public Sub New()
        LogIn("admin", "admin")
        ' The screens' background workers report back on this thread, as on the device's UI thread.
        Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
    End Sub

#Region "Helpers"

    ''' <summary>
    ''' Searches all nested controls by name and takes the first match. With no match, the (0) index
    ''' throws.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(ByVal root As Control, ByVal name As String) As T
        Return CType(root.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>Types a code into a box and presses Enter, as a scanner does.</summary>
    Private Shared Sub Scan(ByVal box As Control, ByVal text As String)
        ' Raises the protected OnKeyPress with a carriage return, then OnKeyUp with Enter, in
        ' keyboard order, so a handler on either event sees the scan.
        box.Text = text
        Dim flags = BindingFlags.NonPublic Or BindingFlags.Instance
        GetType(Control).GetMethod("OnKeyPress", flags).Invoke(box, {New KeyPressEventArgs(ChrW(13))})
        GetType(Control).GetMethod("OnKeyUp", flags).Invoke(box, {New KeyEventArgs(Keys.Enter)})
    End Sub

    ''' <summary>Pumps messages (background workers report on this thread) until done holds.</summary>
    Private Shared Sub WaitFor(ByVal done As Func(Of Boolean))
        ' Unlike Pump in the picking tests, this fails the test itself: after 15 s the final
        ' Assert.True(done()) reports the timeout.
        Dim limit As Date = Date.Now.AddSeconds(15)
        While Not done() AndAlso Date.Now < limit
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Assert.True(done())
    End Sub

    ''' <summary>The location dialog answered with a rack position's two labels, shelf then height.</summary>
    Private Shared Function RackLabels(ByVal shelf As String, ByVal height As String) As Action(Of InputBoxLocationFrm)
        ' The second scan repeats the first label and appends the second. The rules test traces
        ' S2-1-2 then (91)1 to the code S2-1-1-2.
        Return Sub(f)
                   Scan(f.TxtInput, shelf)
                   Scan(f.TxtInput, shelf & height)
               End Sub
    End Function

    ''' <summary>
    ''' Answers a dialog after the timer tick that found it, so that the message boxes and dialogs the
    ''' answer opens are answered in turn.
    ''' </summary>
    Private Shared Function Later(Of T As Form)(ByVal action As Action(Of T)) As Action(Of T)
        Return Sub(f) TestSetup.Later(f, Sub() action(f))
    End Function

    Private Shared Function Listed(ByVal tasks As TasksFrm) As IEnumerable(Of VmtTasksVo1SDO)
        ' Each listed task is a panel whose Tag holds its row; panels without a task row in their
        ' Tag are skipped.
        Return tasks.PnlTasks.Controls.OfType(Of Panel)().Select(Function(p) p.Tag).OfType(Of VmtTasksVo1SDO)()
    End Function

    Private Shared Function Lpn(ByVal code As String) As VinLpnsVo6SDO
        ' Reads the LPN's stored row from the service, so assertions check saved state rather than
        ' the screen.
        Return ServiceMobile.VinLpnsVo6GetList(AndinaOwner, CaliDepot, code)
    End Function

    ''' <summary>Scans the destination LPN on its tab and waits for it to load.</summary>
    Private Shared Sub ScanDestination(ByVal frm As TransactionLpnFrm, ByVal code As String)
        frm.TabControl1.SelectedIndex = 1
        Scan(frm.TxtLpnDst, code)
        WaitFor(Function() frm.TbDestination.Text.Contains(code))
    End Sub

    ''' <summary>Taps the select button of a source item line (by its LPI_ID) on the source tab.</summary>
    Private Shared Sub SelectSourceItem(ByVal frm As TransactionLpnFrm, ByVal lpiId As String)
        ' Button tags start with the LPI id and "¿", so "80012" matches "80012¿…" but not a longer
        ' id such as "800120". First throws if no line matches.
        frm.TabControl1.SelectedIndex = 0
        frm.PnlDetailSrc.Controls.OfType(Of Panel)().SelectMany(Function(p) p.Controls.OfType(Of Button)()).
            First(Function(b) CStr(b.Tag).StartsWith(lpiId & "¿")).PerformClick()
    End Sub

    ''' <summary>Quantity label of the item panel of a SKU in a TransactionLpnFrm section.</summary>
    Private Shared Function PanelQty(ByVal section As Panel, ByVal sku As String) As String
        ' Gives Nothing while no panel for the SKU exists, so WaitFor can poll it during the
        ' background load without an exception.
        Dim item = section.Controls.OfType(Of Panel)().FirstOrDefault(Function(p) p.Controls("ItemInfoCodeLblValue").Text = sku)
        Return If(item Is Nothing, Nothing, item.Controls("ItemInfoQtyLblValue").Text)
    End Function

#End Region

#Region "Putaway"

    <Fact>
    Public Sub PutawayTaskPutsTheScannedLpnAtTheTaskLocationAndLeavesTheTaskList()
        ' Started from the task list, as its menu does.
        Dim tasks As New TasksFrm
        _TasksFrm = tasks
        tasks.Show()
        tasks.Initialize()
        ' Task types load in the background, so "PW" is selected only once the combo has its data
        ' source.
        WaitFor(Function() tasks.CmbTaskType.DataSource IsNot Nothing)
        tasks.CmbTaskType.SelectedValue = "PW"
        Dim task = Listed(tasks).Single(Function(t) t.TskId = 80001)
        ' StartTask is private, so it is invoked through reflection with the listed row.
        ' Afterwards the putaway screen is in _PutawayTaskFrm.
        GetType(TasksFrm).GetMethod("StartTask", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(tasks, {task})
        Dim frm = _PutawayTaskFrm
        Using d As New Dialogs(DialogResult.Yes, DialogResult.OK, DialogResult.Yes)
            d.OnForm(RackLabels("S1-2-1", "(91)1"))
            Scan(frm.TxtLpnCode, "LPN0080005")
            ' Putaway is enabled once the scanned LPN has loaded, and the task's location SR-01 is
            ' shown.
            WaitFor(Function() frm.BtnPutaway.Enabled)
            Assert.Equal("SR-01", frm.LblLocationValue.Text)
            ' The blue CI button reopens the LPN's closed interface.
            frm.BtnInterface.PerformClick()
            WaitFor(Function() frm.BtnInterface.Text = "OI")
            Assert.Equal({Lang.LpnOIAlert, Lang.LpnDoItOIAlert}, d.Messages)
            frm.BtnSelectLocation.PerformClick()
            Assert.Equal("S1-2-1", frm.LblConfirmLocationDstValue.Text)
            ' The labels picked S1-2-1, and putaway adds two more messages, four in all.
            frm.BtnPutaway.PerformClick()
            Assert.Equal(4, d.Messages.Count)
        End Using
        ' A finished putaway disposes the screen, stores the LPN at S1-2-1 and drops task 80001
        ' from the list.
        Assert.True(frm.IsDisposed)
        Assert.Equal("S1-2-1", Lpn("LPN0080005").LpnLocation)
        Assert.DoesNotContain(Listed(tasks), Function(t) t.TskId = 80001)
        tasks.Close()
    End Sub

    <Fact>
    Public Sub PutawayRefusesAnotherLocationAndSetsOneOnlyWithTheResource()
        ' The task row is built by hand; TskNotes carries S1-1-2, the location named in the
        ' description.
        Dim task As New VmtTasksVo1SDO With {.TskId = 80003, .TskOrderId = 80003, .TskTaskType = "PW",
                                             .TskNotes = "S1-1-2", .TskDescription = "Ubicar LPN0080015 en S1-1-2"}
        Dim frm As New PutawayTaskFrm
        frm.Initialize(task, New Form, Nothing)
        frm.Show()
        ' Without the resource setting, the set-task-location menu is disabled.
        Assert.False(frm.MitSetTaskLocation.Enabled)
        Using d As New Dialogs(DialogResult.Yes)
            d.OnForm(RackLabels("S1-1-1", "(91)1"))
            Scan(frm.TxtLpnCode, "LPN0080015")
            WaitFor(Function() frm.BtnPutaway.Enabled)
            frm.BtnSelectLocation.PerformClick()
            frm.BtnPutaway.PerformClick()
            ' S1-1-1 differs from the task's S1-1-2, so putaway shows only the location alert and
            ' the LPN stays at SR-01.
            Assert.Equal({Lang.PutawayFrmLocationAlertMessage}, d.Messages)
        End Using
        Assert.Equal("SR-01", Lpn("LPN0080015").LpnLocation)

        frm.Close()
        ' With this resource set, the next screen enables the menu. Finally removes it for other
        ' tests. The menu still works below, so the setting counts when the screen is set up.
        _Update.HTResources("PW") = "AllowPutawaySetLocation"
        Try
            frm = New PutawayTaskFrm
            frm.Initialize(task, New Form, Nothing)
            frm.Show()
            Assert.True(frm.MitSetTaskLocation.Enabled)
        Finally
            _Update.HTResources.Remove("PW")
        End Try
        Using d As New Dialogs(DialogResult.Yes)
            d.OnForm(RackLabels("S2-1-2", "(91)1"))
            Scan(frm.TxtLpnCode, "LPN0080015")
            WaitFor(Function() frm.BtnPutaway.Enabled)
            frm.MitSetTaskLocation.PerformClick()
            ' The menu takes the scanned rack position as the task location: S2-1-2 with (91)1
            ' gives S2-1-1-2, where putaway then stores the LPN.
            Assert.Equal("S2-1-1-2", frm.LblConfirmLocationDstValue.Text)
            frm.BtnPutaway.PerformClick()
        End Using
        Assert.Equal("S2-1-1-2", Lpn("LPN0080015").LpnLocation)
    End Sub

    <Fact>
    Public Sub ManualPutawayTakesTheLpnsTaskAndPutsItAtTheChosenLocation()
        Dim frm As New PutawayRsTaskFrm
        frm.Show()
        frm.Refresh()
        frm.Initialize()
        Dim query = CType(frm.PnlQueryLpn.Controls(0), CtlQueryLpn)
        Using d As New Dialogs(DialogResult.OK, DialogResult.Yes)
            Scan(query.TextBoxCodigo, "LPN0080006")
            Assert.NotEmpty(frm.LnkLocationValue.Text)
            ' After the scan, the LPN task's location link is filled and shown in red.
            Assert.Equal(Color.Red, frm.LnkLocationValue.ForeColor)
            d.OnForm(RackLabels("S2-1-1", "(91)1"))
            ' LinkLabel has no PerformClick, so the protected OnClick is invoked. The rack labels
            ' set the location to S2-1-1.
            GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm.LnkLocationValue, {EventArgs.Empty})
            Assert.Equal("S2-1-1", frm.LnkLocationValue.Text)
            ' Another label needs its own location before it can be put away.
            Scan(query.TextBoxCodigo, "LPN0080014")
            frm.MitPutaway.PerformClick()
            ' With another LPN scanned and no location chosen for it, putaway does nothing and
            ' shows no message.
            Assert.Empty(d.Messages)
            Scan(query.TextBoxCodigo, "LPN0080006")
            d.OnForm(RackLabels("S2-1-1", "(91)1"))
            GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm.LnkLocationValue, {EventArgs.Empty})
            d.OnForm(RackLabels("S1-1-1", "(91)1"))
            frm.BtnSelectLocation.PerformClick()
            frm.MitPutaway.PerformClick()
            ' On LPN0080006 again, the link sets S2-1-1 and the button's S1-1-1 is refused.
            ' Putaway then asks and succeeds: three messages in this order.
            Assert.Equal({Lang.PutawayFrmLocationAlertMessage, Lang.PutawayFrmConfirmQuestionMessage, Lang.PutawayFrmPutawaySuccessfully}, d.Messages)
        End Using
        Assert.Equal("S2-1-1", Lpn("LPN0080006").LpnLocation)
        ' The LPN is stored at S2-1-1, the link's location, and the detail panel is hidden after
        ' success.
        Assert.False(frm.PnlDetail.Visible)
        frm.Close()
    End Sub

#End Region

#Region "Stock movements"

    <Fact>
    Public Sub RelocateLpnMovesTheWholeLpnAndItsQueryShowsTheNewLocation()
        Dim frm As New RelocateLpnFrm
        frm.Show()
        frm.Initialize()
        Dim source = CType(frm.TabLpnSrc.Controls(0), CtlQueryLpn)
        Dim destination = CType(frm.TabLocationDst.Controls(0), CtlQueryLocation)
        Using d As New Dialogs(DialogResult.Yes)
            ' The labels give S1-2-1 with (91)2, the destination S1-2-2, while the LPN sits at
            ' S1-2-1.
            d.OnForm(RackLabels("S1-2-1", "(91)2"))
            Scan(source.TextBoxCodigo, "LPN0080007")
            Assert.Equal("S1-2-1", source.lblUbicacion.Text)
            frm.TabControl1.SelectedIndex = 1
            destination.btnBuscarUbicacion.PerformClick()
            frm.BtnRelocation.PerformClick()
            Assert.Equal(Lang.RelocateDoIt, d.Messages.Last())
        End Using
        frm.TabControl1.SelectedIndex = 0
        ' Scanning the LPN again reads its location anew, now S1-2-2.
        Scan(source.TextBoxCodigo, "LPN0080007")
        Assert.Equal("S1-2-2", source.lblUbicacion.Text)
        frm.Close()
    End Sub

    <Fact>
    Public Sub RelocationNeedsAKnownLpnAndLocation()
        Dim frm As New RelocateLpnFrm
        frm.Show()
        frm.Initialize()
        Dim source = CType(frm.TabLpnSrc.Controls(0), CtlQueryLpn)
        Dim destination = CType(frm.TabLocationDst.Controls(0), CtlQueryLocation)
        Using d As New Dialogs()
            ' Later answers after the tick that found the dialog, so the alert raised by the SX-99
            ' scan is answered before Cancel.
            d.OnForm(Of InputBoxLocationFrm)(Later(Of InputBoxLocationFrm)(Sub(f)
                                                 Scan(f.TxtInput, "SX-99")
                                                 f.Cancel_Button.PerformClick()
                                             End Sub))
            Scan(source.TextBoxCodigo, "LPN0089999")
            frm.TabControl1.SelectedIndex = 1
            destination.btnBuscarUbicacion.PerformClick()
            frm.BtnRelocation.PerformClick()
            ' The unknown LPN gives PAL-002, SX-99 gives the not-match alert, and relocating
            ' without both gives the not-valid alert.
            Assert.Equal({"PAL-002: Etiqueta no identificada!", Lang.InputBoxLocationFrmLocationsNotMatchAlert, Lang.RelocateNotValidAlert}, d.Messages)
        End Using
        ' The unknown LPN leaves the source value at 0, and the cancelled dialog leaves the
        ' destination at Nothing.
        Assert.Equal(0L, source.ValueMember)
        Assert.Null(destination.ValueMember)
        frm.Close()
    End Sub

    <Fact>
    Public Sub TransactionMovesTheQuantityAndPlacesADestinationWithoutLocation()
        Dim frm As New TransactionLpnFrm
        frm.Show()
        frm.Initialize()
        Using d As New Dialogs(DialogResult.Yes, DialogResult.OK, DialogResult.Yes)
            ' Used when the destination without location is placed: S2-1-2 with (91)1 gives
            ' S2-1-1-2.
            d.OnForm(RackLabels("S2-1-2", "(91)1"))
            Scan(frm.TxtLpnSrc, "LPN0080008")
            WaitFor(Function() PanelQty(frm.PnlDetailSrc, "SK-500") = "90")
            ScanDestination(frm, "LPN0080009")
            SelectSourceItem(frm, "80012")
            frm.TxtQtySrc.Text = "15"
            frm.BtnTransaction.PerformClick()
            WaitFor(Function() PanelQty(frm.PnlDetailDst, "SK-500") = "15" AndAlso PanelQty(frm.PnlDetailSrc, "SK-500") = "75")

            ScanDestination(frm, "LPN0080010")
            SelectSourceItem(frm, "80013")
            frm.TxtQtySrc.Text = "5"
            frm.BtnTransaction.PerformClick()
            WaitFor(Function() PanelQty(frm.PnlDetailDst, "SK-510") = "5" AndAlso PanelQty(frm.PnlDetailSrc, "SK-510") = "35")
            Assert.Equal("S2-1-1-2", frm.LblLpnLocationDst.Text)
        End Using
        ' A long source LPN is paged five lines at a time.
        Dim sourceLines = Function() frm.PnlDetailSrc.Controls.OfType(Of Panel)().SelectMany(Function(p) p.Controls.OfType(Of Button)()).Select(Function(b) CStr(b.Tag)).ToList()
        frm.TabControl1.SelectedIndex = 0
        Scan(frm.TxtLpnSrc, "LPN0080018")
        ' LPN0080018 has 22 lines, five per page, so page 2 reads 6 - 10 and no button tag appears
        ' on both pages.
        WaitFor(Function() frm.LblRangeLpnSrc.Text = "1 - 5 de 22")
        Dim firstPage = sourceLines()
        frm.BtnNextRangeLpnSrc.PerformClick()
        WaitFor(Function() frm.LblRangeLpnSrc.Text = "6 - 10 de 22")
        Assert.Equal(5, firstPage.Count)
        Assert.Equal(5, sourceLines().Count)
        Assert.Empty(firstPage.Intersect(sourceLines()))
        frm.Close()
    End Sub

    <Fact>
    Public Sub TransactionRefusesAQuantityAboveTheItems()
        Dim frm As New TransactionLpnFrm
        frm.Show()
        frm.Initialize()
        Using d As New Dialogs(DialogResult.Yes)
            Scan(frm.TxtLpnSrc, "LPN0080003")
            WaitFor(Function() PanelQty(frm.PnlDetailSrc, "SK-510") = "120")
            ScanDestination(frm, "LPN0080001")
            SelectSourceItem(frm, "80006")
            frm.TxtQtySrc.Text = "121"
            ' 121 exceeds the 120 of SK-510 on LPN0080003, and the service refuses it with
            ' ENT-018.
            frm.BtnTransaction.PerformClick()
            Assert.StartsWith("ENT-018", d.Messages.Last())
        End Using
        ' A direct query on another service client. Each result is a pipe-separated string
        ' starting with the LPI id, and its fourth field still reads 120.
        Assert.Equal("120", New DalvodexAMService().findTinLpnByCodeVOCriteria(AndinaOwner, CaliDepot, "LPN0080003", "", 1, 20).
                     First(Function(r) r.StartsWith("80006|")).Split("|"c)(3))
        frm.Close()
    End Sub

    ''' <summary>The stock query of an item, with the rows of the given LPN checked.</summary>
    Private Shared Function MaterialQuery(ByVal sku As String, ByVal lpnCode As String) As ConsultaMaterialFrm_Mod
        Dim frm As New ConsultaMaterialFrm_Mod
        frm.Show()
        frm.Refresh()
        frm.Initialize()
        Scan(Find(Of TextBox)(frm, "txtCodigo"), sku)
        For Each row As ListViewItem In frm.ListView1.Items
            ' Rows are checked exactly when column 4 holds the LPN code, so earlier ticks are
            ' cleared.
            row.Checked = (row.SubItems(4).Text = lpnCode)
        Next
        Return frm
    End Function

    Private Shared Function Row(ByVal frm As ConsultaMaterialFrm_Mod, ByVal lpnCode As String) As ListViewItem
        ' Column 4 holds the LPN code; gives Nothing when no row matches.
        Return frm.ListView1.Items.Cast(Of ListViewItem)().FirstOrDefault(Function(r) r.SubItems(4).Text = lpnCode)
    End Function

    <Fact>
    Public Sub RelocateSelectedLinesMovesTheirLpns()
        Dim frm = MaterialQuery("SK-520", "LPN0080011")
        Assert.Equal("S2-1-1-2", Row(frm, "LPN0080011").SubItems(5).Text)
        Using d As New Dialogs(DialogResult.Yes)
            ' S1-1-1 with (91)2 gives the destination S1-1-2.
            d.OnForm(RackLabels("S1-1-1", "(91)2"))
            d.OnForm(Of RelocateSelectedLpnsFrm)(Later(Of RelocateSelectedLpnsFrm)(Sub(f)
                                                     ' The relocate screen must list only the checked
                                                     ' LPN. It then picks the location and confirms.
                                                     Assert.Equal({"LPN0080011"}, f.ListBox1.Items.Cast(Of String)())
                                                     f.BtnSelectLocation.PerformClick()
                                                     f.MitConfirm.PerformClick()
                                                 End Sub))
            frm.MitRelocate.PerformClick()
        End Using
        ' The checked LPN now shows S1-1-2 in column 5, and the unchecked LPN0080012 has not
        ' moved.
        Assert.Equal("S1-1-2", Row(frm, "LPN0080011").SubItems(5).Text)
        Assert.Equal("S2-1-1-2", Row(frm, "LPN0080012").SubItems(5).Text)
        frm.Close()
    End Sub

    <Fact>
    Public Sub TransferSelectedLinesMovesTheGridQuantityIntoTheLpn()
        Dim frm = MaterialQuery("SK-520", "LPN0080012")
        ' A first use on two lines, left on the second, then the transfer of one line.
        Row(frm, "LPN0080011").Checked = True
        Dim unknownDestination As String() = Nothing
        ' Both LPN rows are checked for this first use, and cell (1, 1) leaves the grid on the
        ' second line.
        Using d As New Dialogs()
            d.OnForm(Of TransferLpnsFrm)(Later(Of TransferLpnsFrm)(Sub(f)
                                             Find(Of DataGrid)(f, "dtgResultado").CurrentCell = New DataGridCell(1, 1)
                                             ' An unknown destination code leaves no destination to transfer to.
                                             Scan(f.TxtLpnDst, "LPN0099999")
                                             ' mBWDst is private; its BackgroundWorker shows when
                                             ' the lookup of the unknown code is done, before
                                             ' Aceptar is tapped.
                                             Dim worker = CType(GetType(TransferLpnsFrm).GetField("mBWDst", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), ComponentModel.BackgroundWorker)
                                             WaitFor(Function() Not worker.IsBusy)
                                             f.MitAceptar.PerformClick()
                                             unknownDestination = d.Messages.ToArray()
                                             f.MIBackForm.PerformClick()
                                         End Sub))
            frm.MitTransfer.PerformClick()
        End Using
        Assert.Equal({"Es necesario ingresar un LPN Destino"}, unknownDestination)
        ' Unchecked again, so the transfer covers only LPN0080012.
        Row(frm, "LPN0080011").Checked = False
        Using d As New Dialogs(DialogResult.Yes)
            d.OnForm(Of TransferLpnsFrm)(Later(Of TransferLpnsFrm)(Sub(f)
                                             Dim grid = Find(Of DataGrid)(f, "dtgResultado")
                                             grid.Select()
                                             Scan(f.TxtLpnDst, "LPN0080013")
                                             WaitFor(Function() f.BtnInterfaceDst.Visible)
                                             ' Once the destination has loaded, column 4 of the
                                             ' only row shows the line's 80 units.
                                             Assert.Equal("80", f.dsConsulta.Tables("materiales").Rows(0)(4))
                                             ' The quantity goes in through the box over the Cantidad cell, and the
                                             ' Down key past the last line adds no empty line.
                                             grid.CurrentCell = New DataGridCell(0, 4)
                                             ' Cell (0, 4) is the quantity cell; 30 is typed in
                                             ' its box. Down, sent through the protected
                                             ' ProcessGridKey, must not add a row.
                                             f.txtCantidad.Text = "30"
                                             PressKey(f.txtCantidad)
                                             GetType(DataGrid).GetMethod("ProcessGridKey", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {New KeyEventArgs(Keys.Down)})
                                             Assert.Equal(1, f.dsConsulta.Tables("materiales").Rows.Count)
                                             f.MitAceptar.PerformClick()
                                         End Sub))
            frm.MitTransfer.PerformClick()
        End Using
        ' Column 6 holds quantities: 80 − 30 leaves 50 on LPN0080012 and 30 on LPN0080013, which
        ' stays at S2-3-4.
        Assert.Equal("50", Row(frm, "LPN0080012").SubItems(6).Text)
        Assert.Equal("30", Row(frm, "LPN0080013").SubItems(6).Text)
        Assert.Equal("S2-3-4", Row(frm, "LPN0080013").SubItems(5).Text)
        frm.Close()
    End Sub

#End Region

#Region "Queries"

    <Fact>
    Public Sub LocationQueryListsItsStockWithPagingAndSort()
        Dim frm As New QueryLocationFrm_01
        frm.Show()
        frm.Refresh()
        frm.Initialize()
        Dim query = CType(frm.PanelContainer.Controls(0), CtlQueryLocation)
        Using d As New Dialogs()
            d.OnForm(RackLabels("S3-1-1", "(91)1"))
            query.btnBuscarUbicacion.PerformClick()
        End Using
        ' 22 rows at 20 per page, so the second page holds rows 21 and 22.
        Assert.Equal("1 al 20 de 22", query.LblRange.Text)
        Assert.Equal(20, query.dsConsulta.Tables("materiales").Rows.Count)
        query.BtnNextRange.PerformClick()
        Assert.Equal("21 al 22 de 22", query.LblRange.Text)
        Dim grid = Find(Of DataGrid)(query, "dtgResultado")
        grid.CurrentCell = New DataGridCell(0, 6)
        grid.ContextMenu.MenuItems(1).PerformClick()
        ' With column 6 current, the second context menu item sorts by it descending, giving P-02
        ' then P-01.
        Assert.Equal("6 DESC", query.lblOrdenamiento.Text)
        Assert.Equal({"P-02", "P-01"}, query.dsConsulta.Tables("materiales").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("Lote"))))
        frm.Close()
    End Sub

    <Fact>
    Public Sub ItemQueryPicksAmongMatchesAndFiltersAndSortsItsStock()
        Dim frm As New ConsultaMaterialFrm_Mod
        frm.Show()
        frm.Refresh()
        frm.Initialize()
        Using d As New Dialogs()
            d.OnForm(Of SelectItemFrm)(Sub(f)
                                           ' SK-5 matches several items, so the selection screen
                                           ' opens; row 1 is SK-510, Tuerca 5 mm.
                                           f.DataGrid1.CurrentRowIndex = 1
                                           f.BtnOk.PerformClick()
                                       End Sub)
            Scan(Find(Of TextBox)(frm, "txtCodigo"), "SK-5")
        End Using
        Assert.Equal("Tuerca 5 mm", Find(Of Label)(frm, "lblDescripcion").Text)
        Assert.All(frm.ListView1.Items.Cast(Of ListViewItem)(), Sub(r) Assert.Equal("SK-510", r.SubItems(3).Text))
        Assert.Equal("250", Row(frm, "LPN0080001").SubItems(6).Text)

        ' OnColumnClick is protected. After two clicks on column 4, the LPN codes must read in
        ' descending order.
        GetType(ListView).GetMethod("OnColumnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm.ListView1, {New ColumnClickEventArgs(4)})
        GetType(ListView).GetMethod("OnColumnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm.ListView1, {New ColumnClickEventArgs(4)})
        Dim lpns = frm.ListView1.Items.Cast(Of ListViewItem)().Select(Function(r) r.SubItems(4).Text).ToList()
        Assert.Equal(lpns.OrderByDescending(Function(c) c), lpns)

        Dim all As Integer = frm.ListView1.Items.Count
        ' The filter T-02 leaves only LPN0080003's row.
        Scan(frm.txtFiltro, "T-02")
        Assert.Equal({"LPN0080003"}, frm.ListView1.Items.Cast(Of ListViewItem)().Select(Function(r) r.SubItems(4).Text))
        ' The form tab steps through the filtered rows only.
        frm.ListView1.Items(0).Selected = True
        frm.TabControl1.SelectedIndex = 1
        ' With one filtered row, the form tab's next button is disabled.
        Assert.False(frm.BtnNextRangeFrm.Enabled)
        frm.TabControl1.SelectedIndex = 0
        ' A lot with no rows, then Quitar filtro, brings every row back.
        Using d As New Dialogs()
            Scan(frm.txtFiltro, "NO-LOT")
        End Using
        ' The empty filter's message went to the Dialogs. Quitar filtro restores the full count
        ' and hides its panel.
        frm.btnEliminarFiltro.PerformClick()
        Assert.Equal(all, frm.ListView1.Items.Count)
        Assert.False(frm.pnlEliminarFiltro.Visible)
        ' The last row shown on the form tab, then a filter: the form tab with no row selected
        ' goes back to the list without an error.
        frm.ListView1.SelectedItems.Clear()
        ' The last row is viewed on the form tab, then the filter drops it. Opening the form tab
        ' again must show no message.
        frm.ListView1.Items(all - 1).Selected = True
        frm.TabControl1.SelectedIndex = 1
        frm.TabControl1.SelectedIndex = 0
        Using d As New Dialogs()
            Scan(frm.txtFiltro, "T-02")
            frm.TabControl1.SelectedIndex = 1
            Assert.Empty(d.Messages)
        End Using

        ' A search that finds nothing (no SK-510 on dispatch docks) leaves no old rows.
        Find(Of CheckBox)(frm, "chkUbicacion").Checked = False
        ' Searching only dispatch docks: SK-510 is not found, a message is shown and the old rows
        ' are cleared.
        Find(Of CheckBox)(frm, "chkMuelleSalida").Checked = True
        Using d As New Dialogs()
            Scan(Find(Of TextBox)(frm, "txtCodigo"), "SK-510")
            Assert.Equal({"No se encontro información para el item seleccionado"}, d.Messages)
        End Using
        Assert.Empty(frm.ListView1.Items)

        ' Nor does an unknown code.
        Find(Of CheckBox)(frm, "chkUbicacion").Checked = True
        ' Reloaded so the list has rows; the unknown ZZ-999 then shows TinItemCodeNotFound and
        ' empties the list.
        Scan(Find(Of TextBox)(frm, "txtCodigo"), "SK-510")
        Using d As New Dialogs()
            Scan(Find(Of TextBox)(frm, "txtCodigo"), "ZZ-999")
            Assert.Equal({Lang.TinItemCodeNotFound}, d.Messages)
        End Using
        Assert.Empty(frm.ListView1.Items)
        frm.Close()
    End Sub

    <Fact>
    Public Sub LpnQueryPagesItsItemsAndPrintsItsLabels()
        Dim frm As New QueryLpnFrm
        frm.Show()
        frm.Refresh()
        frm.Initialize()
        Dim query = CType(frm.PanelContainer.Controls(0), CtlQueryLpn)
        Using d As New Dialogs()
            ' Printing with no LPN loaded gives one PAL-002 message; printing after the load adds
            ' none.
            frm.MenuItem2.PerformClick()
            Assert.StartsWith("PAL-002", d.Messages.Single())
            Scan(query.TextBoxCodigo, "LPN0080018")
            Assert.Equal("S3-1-1", query.lblUbicacion.Text)
            ' LPN0080018 is at S3-1-1 with 22 items at 20 per page.
            Assert.Equal("1 al 20 de 22", query.LblRange.Text)
            query.BtnNextRange.PerformClick()
            Assert.Equal("21 al 22 de 22", query.LblRange.Text)
            frm.MenuItem2.PerformClick()
            Assert.Single(d.Messages)
        End Using
        frm.Close()
    End Sub

    <Fact>
    Public Sub SerialQueryFindsTheLineHoldingTheSerial()
        ' Kept in the shared field and reset to Nothing at the end of the test.
        _QueryInventoryBySerialFrm = New QuerySerialFrm
        _QueryInventoryBySerialFrm.Show()
        _QueryInventoryBySerialFrm.Refresh()
        _QueryInventoryBySerialFrm.Initialize()
        Dim frm = _QueryInventoryBySerialFrm
        Using d As New Dialogs()
            Scan(frm.TxtSerial, "SER-8102")
            Dim rows = CType(frm.dtgResultado.DataSource, DataTable).Rows
            Assert.Equal(1, rows.Count)
            Assert.Equal({"LPN0080017", "S1-1-2", "SK-900"}, {rows(0)("LPN"), rows(0)("Ubicacion"), rows(0)("Sku")})
            Scan(frm.TxtSerial, "SER-0000")
            ' The rows collection was taken from the grid's table before this search. It now has
            ' no rows, so the search cleared that same table instead of keeping the old line.
            Assert.Equal(0, rows.Count)
            Assert.Single(d.Messages)
        End Using
        frm.Close()
        _QueryInventoryBySerialFrm = Nothing
    End Sub

    <Fact>
    Public Sub LpnItemDetailShowsTheLineFromTheTransactionPanel()
        Dim frm As New TransactionLpnFrm
        frm.Show()
        frm.Initialize()
        Scan(frm.TxtLpnSrc, "LPN0080001")
        ' Waits for the background load to show the SK-520 panel.
        WaitFor(Function() PanelQty(frm.PnlDetailSrc, "SK-520") IsNot Nothing)
        Dim panel = frm.PnlDetailSrc.Controls.OfType(Of Panel)().First(Function(p) p.Controls("ItemInfoCodeLblValue").Text = "SK-520")
        OpenMenu(panel)
        ' The first context menu item opens the shared detail form, checked field by field below.
        panel.ContextMenu.MenuItems(0).PerformClick()
        Dim detail = _QueryViewDetailSkuFrm
        Assert.Equal({"LPN0080001", "SK-520", "Arandela 5 mm", "1000", "A-01"},
                     {detail.LblLpnValue.Text, detail.LblSkuValue.Text, detail.TxtDescriptionValue.Text, detail.LblQuantityValue.Text, detail.LblLotValue.Text})
        Assert.False(detail.PnlSerial.Visible)
        detail.MenuItem1.PerformClick()
        frm.Close()

        ' A load that fails is shown, not left behind the previous line.
        Dim context = ctx
        ctx = Nothing
        Try
            Using d As New Dialogs()
                detail.Initialize(AndinaOwner, CaliDepot, 80001)
                Assert.NotEmpty(d.Messages)
            End Using
        Finally
            ctx = context
        End Try
    End Sub

    <Fact>
    Public Sub OpenInterfaceReopensTheDestinationLpn()
        Dim frm As New TransactionLpnFrm
        frm.Show()
        frm.Initialize()
        Assert.Equal("CI", Lpn("LPN0080002").LpnInterface)
        Using d As New Dialogs(DialogResult.Yes)
            ScanDestination(frm, "LPN0080002")
            ' LPN0080002 starts with interface CI. Reopening it gives two messages and stores OI.
            frm.BtnInterfaceDst.PerformClick()
            Assert.Equal({Lang.LpnOIAlert, Lang.LpnDoItOIAlert}, d.Messages)
        End Using
        Assert.Equal("OI", Lpn("LPN0080002").LpnInterface)
        ' An LPN whose interface is not closed is refused.
        Using d As New Dialogs(DialogResult.Yes)
            ' A second tap on the now-open LPN gives the alert first and a refusal containing "no
            ' se puede abrir" last.
            frm.BtnInterfaceDst.PerformClick()
            Assert.Equal(Lang.LpnOIAlert, d.Messages.First())
            Assert.Contains("no se puede abrir", d.Messages.Last())
        End Using
        frm.Close()
    End Sub

#End Region

#Region "Rules"

    <Fact>
    Public Sub RackLabelsMakeTheLocationCodeInEitherOrder()
        ' Both implementations must agree on every sample: the first three are accepted and the
        ' last three refused.
        For Each code In {"S1-2-1", "(91)4", "A12-03-1(91)05"}
            Assert.True(LocationInputControl.IsRackPositionCode(code))
            Assert.True(InputBoxLocationFrm.IsRackPositionCode(code))
        Next
        For Each code In {"SR-01", "S1-2-0", "S1"}
            Assert.False(LocationInputControl.IsRackPositionCode(code))
            Assert.False(InputBoxLocationFrm.IsRackPositionCode(code))
        Next

        Dim control As New LocationInputControl
        control.AllowRackPosition = True
        ' Height label first: (91)2, then (91)2S1-1-1, gives S1-1-2. Shelf first: S2-1-2, then
        ' S2-1-2(91)1, gives S2-1-1-2.
        Scan(control.TxtInput, "(91)2")
        Scan(control.TxtInput, "(91)2S1-1-1")
        Assert.Equal("S1-1-2", control.LocationCode)
        Scan(control.TxtInput, "S2-1-2")
        Scan(control.TxtInput, "S2-1-2(91)1")
        Assert.Equal("S2-1-1-2", control.LocationCode)

        ' ShowDialog gives the chosen location, or Nothing when cancelled.
        Dim found As New List(Of VlyLocationsVo1SDO)
        Using d As New Dialogs()
            d.OnForm(RackLabels("S2-1-2", "(91)1"))
            found.Add(New InputBoxLocationFrm("", True, False, False).ShowDialog())
            ' With the fourth argument True, the platform SR-01 is taken; its type is "P".
            d.OnForm(Of InputBoxLocationFrm)(Sub(f) Scan(f.TxtInput, "SR-01"))
            found.Add(New InputBoxLocationFrm("", True, False, True).ShowDialog())
            ' A platform is not taken where only rack positions are allowed.
            d.OnForm(Of InputBoxLocationFrm)(Sub(f)
                                                 Scan(f.TxtInput, "SR-01")
                                                 f.Cancel_Button.PerformClick()
                                             End Sub)
            ' With the fourth argument False, SR-01 is not taken, and Cancel gives Nothing without
            ' any message.
            found.Add(New InputBoxLocationFrm("", True, False, False).ShowDialog())
            ' Scanning the same label twice raises the duplicate alert, the only message in this
            ' block. Later lets it be answered before Cancel.
            d.OnForm(Of InputBoxLocationFrm)(Later(Of InputBoxLocationFrm)(Sub(f)
                                                 Scan(f.TxtInput, "S1-1-1")
                                                 Scan(f.TxtInput, "S1-1-1S1-1-1")
                                                 f.Cancel_Button.PerformClick()
                                             End Sub))
            found.Add(New InputBoxLocationFrm("", True, False, False).ShowDialog())
            Assert.Equal({Lang.InputBoxLocationFrmDuplicateAlert}, d.Messages)
        End Using
        ' The two locations taken have references 80006 and 80008.
        Assert.Equal({80006L, 80008L}, found.Take(2).Select(Function(l) l.LocReference.Value))
        Assert.Equal("P", found(1).LocType)
        Assert.Null(found(2))
        Assert.Null(found(3))
    End Sub

#End Region

End Class
