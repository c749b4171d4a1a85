Imports System.Web.Services.Protocols
Imports DalvoDex.BrireRa

''' <summary>The start, the login and the main menu's own jobs, through the app's screens.</summary>
Public Class MainMenuTests

    Public Sub New()
        UseOutputFolder()
    End Sub

    <Fact>
    Public Sub LoginScreenSignsInAndOpensTheMenuWithItsEightButtons()
        Dim index As New IndexFrm
        ' The screen is assigned to the shared _IndexFrm field before it is shown.
        _IndexFrm = index
        index.Show()
        ' Choosing a city refills the depot combo; city index 1 selects depot 201.
        index.CmbCity.SelectedIndex = 1
        Assert.Equal(201L, CType(index.CmbDepot.SelectedItem, TmtDepotsVLSDO).DptId)
        index.CmbOwner.SelectedIndex = 1
        index.TxtUser.Text = "oper"
        index.TxtPassword.Text = "1234"
        index.BtnLogin.PerformClick()

        ' User oper has id 2 and the second owner id 2001; the login hides the start screen and
        ' shows the menu.
        Assert.Equal(2L, ctx.TscUser.UsrId)
        Assert.Equal(2001L, ctx.TmtOwner.OwnId)
        Assert.False(index.Visible)
        Assert.True(_MainMenuFrm.Visible)
        Dim buttons = _MainMenuFrm.Controls.OfType(Of ImageButton)().ToList()
        Assert.Equal(8, buttons.Count)
        ' All eight image buttons share a size of 77 × 52.
        Assert.All(buttons, Sub(b) Assert.Equal(New Size(77, 52), b.Size))
        _MainMenuFrm.Hide()
        ' The shared menu reference is cleared, so later tests start without it.
        _MainMenuFrm = Nothing
    End Sub

    <Fact>
    Public Sub LogoutIsTakenForASignedInUserOnly()
        LogIn("admin", "admin")
        ServiceMobile.Logout(ctx.TscUser.UsrName, ctx.TmtDepot.DptId, ctx.TmtOwner.OwnId, "T-01", _Update.cabVersion)
        ' The same call for an unknown user is rejected by the web service with a SOAP fault.
        Assert.ThrowsAny(Of SoapException)(Sub() ServiceMobile.Logout("nobody", CaliDepot, AndinaOwner, "T-01", _Update.cabVersion))
    End Sub

    <Fact>
    Public Sub SyncFillsTheLocalItemTableOfTheOwner()
        LogIn("admin", "admin")
        Dim sync As New SyncFrm
        sync.Initialize()

        ' Item ids under 10000 pick out the owner's fixed items from any others the table holds.
        Assert.Equal({"CA-100", "CA-200", "CA-300"}, New ServiceLocal().TmtItemsEOGetList(AndinaOwner).Where(Function(i) i.MaiId < 10000).Select(Function(i) i.MaiSku))
        ' The progress bar ends on the number of items stored for the owner.
        Assert.Equal(New ServiceLocal().TmtItemsEOGetList(AndinaOwner).Count, sync.ProgressBar1.Value)
        ' Sync also writes the depot file into the current directory.
        Assert.True(File.Exists(CurrentDirectory & "TmtDepositosLmt"))
    End Sub

    <Fact>
    Public Sub OptionsArePersistedAndApplied()
        Dim options As New OptionsFrm
        options.Initialize(False)
        ' Options are persisted, so Finally puts back false and port 8080 for the other tests.
        Try
            options.ChkSendDataOnline.Checked = True
            options.TxtProxyPort.Text = "3128"
            options.Save()

            Assert.True(SendDataOnline)
            Assert.Equal(3128, ProxyPort)
            ' A new options screen reads the saved value back, so the setting was stored and not
            ' just kept in the first form.
            Dim again As New OptionsFrm
            again.Initialize(False)
            Assert.True(again.ChkSendDataOnline.Checked)
        Finally
            options.ChkSendDataOnline.Checked = False
            options.TxtProxyPort.Text = "8080"
            options.Save()
        End Try
    End Sub

    <Fact>
    Public Sub UpdateFindsTheNewerCabAndDownloadsIt()
        LogIn("admin", "admin")
        Dim update As New UpdateFrm
        update.Show()
        update.Initialize()
        ' Initialize fills actualizacion with the server's newer cab and marks it pending.
        Assert.Equal("Dalvodex2.CAB", actualizacion.nombre)
        Assert.Equal(_Update.TipoUpdate.Pendiente, actualizacion.estado)

        Dim cab As String = actualizacion.path & actualizacion.nombre
        ' Any earlier copy is removed, so the size check reflects this download.
        If File.Exists(cab) Then File.Delete(cab)
        update.BtnDownload.PerformClick()
        Assert.Equal(actualizacion.size, New FileInfo(cab).Length)
        update.Close()

        ' A higher minor version is newer whatever the build number.
        Dim installed As String = _Update.cabVersion
        _Update.cabVersion = "2.0.5.0"
        Try
            Assert.Equal(_Update.TipoUpdate.Pendiente, New _Update.InfoUpdate("Dalvodex2.CAB;2.1.0.0;\Temp\;127").estado)
        Finally
            ' The installed version is restored for the other tests.
            _Update.cabVersion = installed
        End Try
    End Sub

    <Fact>
    Public Sub HelpShowsTheVersionAndGoesBack()
        Dim help As New HelpFrm
        help.Show()
        help.Initialize()
        Assert.Contains(_Update.cabVersion, help.LblInfo.Text)
        help.BtnBack.PerformClick()
        Assert.False(help.Visible)
    End Sub

    <Fact>
    Public Sub DaemonSendsPendingCountsWhenSendDataOnline()
        LogIn("admin", "admin")
        Dim local As New ServiceLocal
        ' A count of the inventory area's task 110001 (inventory task 110101) at V1-2-1 (location 110003).
        local.CreateInventoryCount(New TinInventoryCountsEO With {.INVC_TASK_ID = 110001, .INVC_LOCATION_TYPE = "U", .INVC_LOCATION_ID = 110003,
            .INVC_LOCATION_CODE = "V1-2-1", .INVC_ITEM_ID = 5001, .INVC_ITEM_SKU = "CA-100", .INVC_ITEM_DESCRIPTION = "Item", .INVC_QTY = 1.75D,
            .INVC_CREATED_BY = "admin", .INVC_CREATED_ON = Now, .INVC_STATE = "P"})
        ' SendDataOnline lets the daemon send on its own; Finally turns it off again.
        SendDataOnline = True
        Try
            _Jobs.daemon.Enabled = True
            Dim until As Date = Now.AddSeconds(5)
            ' Messages are pumped with short sleeps until the pending list empties or five seconds
            ' pass.
            While local.TinInventoryCountsGetPendingList().Count > 0 AndAlso Now < until
                Application.DoEvents()
                Threading.Thread.Sleep(100)
            End While
            Assert.Empty(local.TinInventoryCountsGetPendingList())
            ' The server lists the count under inventory task 110101 at location 110003, found by
            ' searching for its SKU.
            Assert.Contains(ServiceMobile.VinInventoryTaskCountsByText(110101, 110003D, "CA-100"), Function(c) c.InvcQty = 1.75D)
        Finally
            SendDataOnline = False
        End Try
    End Sub

End Class
