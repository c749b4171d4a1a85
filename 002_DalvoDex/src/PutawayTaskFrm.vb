' Drives one putaway task on a handheld form: the user scans an LPN, sees its contents page by
' page, confirms or changes the destination location, and then confirms the putaway or pauses the
' task. Initialize loads the task and may start an LPN load. RefreshLpnItemList clears the detail
' rows and starts a BackgroundWorker. mBW_DoWork fills the Lpn, LpnItems, LpnItemsCount and
' PutawayTask fields, and mBW_RunWorkerCompleted turns them into row panels, buttons and range
' labels. Putaway needs both Lpn and RackPosition, and RackPosition is set only by the two
' location handlers. BackForm_Action closes the form and hands control back to the parent form.
Imports Microsoft.VisualBasic
Imports System
Imports System.Windows.Forms
Imports System.Linq
Imports System.Drawing
Imports DalvoDex.BrireRa
Public Class PutawayTaskFrm
    ''' <summary>
    ''' Holds the row panels built by AddLPN and AddRef, keyed by the running CountPanel value, so
    ''' that DisposeRowPanels can release them before the list is rebuilt.
    ''' </summary>
    Private HPanels As New Hashtable
    Private CountPanel As Integer = 0
    Private Task As VmtTasksVo1SDO
    ''' <summary>
    ''' Fetched on the worker by the task's TskOrderId, and read by the putaway, location-check,
    ''' set-location and release handlers; it stays Nothing until the first load finishes.
    ''' </summary>
    Private PutawayTask As TinPutawayTasksVOSDO
    ''' <summary>
    ''' Destination chosen by the user; BtnPutaway_Click returns at once while this is Nothing.
    ''' </summary>
    Private RackPosition As VlyLocationsVo1SDO
    Private ParentForm As Form

    Private Const FetchStart As Integer = 0
    ''' <summary>
    ''' Page size for LPN items: every fetch asks for 5 rows, and paging moves CurrentIndex by this
    ''' step.
    ''' </summary>
    Private Const FetchSize As Integer = 5
    ''' <summary>
    ''' Zero-based offset of the first item on the current page; it is written on the worker thread
    ''' and read by the completed handler and the paging buttons.
    ''' </summary>
    Private CurrentIndex As Integer
    Private LpnCode As String

    ''' <summary>
    ''' Resource value looked up in _Update.HTResources; if it is absent, the set-location menu item
    ''' is disabled.
    ''' </summary>
    Private AllowPutawaySetLocation As String = "AllowPutawaySetLocation"
    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
        Me.SetResources()
        ' The worker must exist before any RefreshLpnItemList call, because that method reads
        ' mBW.IsBusy straight away.
        Me.InitBW()
        Me.LblPallet.Font = New Font("Tahoma", 8.0!, FontStyle.Bold)
    End Sub

    Private Sub SetResources()
        Me.Text = My.Resources.MobileLang.AppName
        Me.LblTitle.Text = My.Resources.MobileLang.PutawayFrmTitleLbl
        Me.LblPallet.Text = My.Resources.MobileLang.PutawayFrmPalletLbl
        Me.BtnPutaway.Text = My.Resources.MobileLang.PutawayFrmPutawayButton
    End Sub

    Public Sub Initialize(ByVal Task As VmtTasksVo1SDO, ByVal ParentForm As System.Windows.Forms.Form, Optional ByVal LpnCode As String = Nothing)
        Me.LblCurrentUser.Text = ctx.TscUser.UsrName
        Me.Task = Task
        ' Resets the state of any earlier task so that a reused form does not carry over the old
        ' LPN, putaway task or location.
        Me.PutawayTask = Nothing
        Me.Lpn = Nothing
        Me.RackPosition = Nothing
        Me.ParentForm = ParentForm
        Me.LpnCode = LpnCode

        Me.LblTitle.Text = My.Resources.MobileLang.PutawayFrmTitleLbl & " [" & Task.TskId & "]"
        ' When an LPN code is passed in, the form is left as it is; it is cleared only for a fresh
        ' start with no code.
        If LpnCode Is Nothing Then
            Me.ClearForm()
        End If
        ' Only a PutawayRsTaskFrm parent starts an immediate load; other parents wait for the user
        ' to scan an LPN.
        If TypeOf ParentForm Is PutawayRsTaskFrm Then
            Me.RefreshLpnItemList(FetchStart, LpnCode)
        End If

        If Not Me.Task.TskNotes Is Nothing Then
            ' With empty notes the whole description is shown. Otherwise the notes text is removed
            ' from it, so a description of "Move L1 to A-01" with notes "A-01" becomes "Move L1 to
            ' ".
            Me.LblTaskDescription.Text = If(Me.Task.TskNotes = "", Me.Task.TskDescription, Me.Task.TskDescription.Replace(Me.Task.TskNotes, ""))
        Else
            Me.LblTaskDescription.Text = My.Resources.MobileLang.PutawayFrmLocationEmpyAlert
        End If
        Me.LblConfirmLocationDstValue.Text = Me.Task.TskNotes
        ' Red marks a destination that has not been confirmed yet; the two location handlers
        ' switch it to black once a location is accepted.
        Me.LblConfirmLocationDstValue.ForeColor = Color.Red

        ' The permission check only matters when the task already names a destination; with no
        ' destination, the menu item keeps its designer state.
        If Not String.IsNullOrEmpty(Me.LblConfirmLocationDstValue.Text) Then
            If Not _Update.HTResources.ContainsValue(Me.AllowPutawaySetLocation) Then
                Me.MitSetTaskLocation.Enabled = False
            End If
        End If
    End Sub

    Private Sub AddLPN(ByVal o As VinLpnsVo6SDO)
        Try
            ' Index is the value before the increment, so each panel gets a distinct key as long
            ' as CountPanel keeps counting up.
            Dim Index As Integer = Me.CountPanel
            Me.CountPanel += 1
            Dim PanelLpn As New Panel
            Dim LpnCodeLbl, LpnDescriptionLbl As New Label
            Dim LineLbl As New Label

            PanelLpn.Controls.Add(LpnCodeLbl)
            PanelLpn.Controls.Add(LpnDescriptionLbl)
            PanelLpn.Controls.Add(LineLbl)
            PanelLpn.Dock = DockStyle.Top
            PanelLpn.Location = Me.LpnInfoPnl.Location
            PanelLpn.Name = "LpnInfoPnl"
            PanelLpn.Size = Me.LpnInfoPnl.Size
            PanelLpn.Tag = New DateTime(2013, 8, 23, 12, 8, 2, 907)
            ' Setting Parent adds the new panel to PnlDetail, which docks it at the top of the
            ' list.
            PanelLpn.Parent = Me.PnlDetail

            LpnCodeLbl.Font = New System.Drawing.Font("Tahoma", 8.6!, System.Drawing.FontStyle.Bold)
            LpnCodeLbl.ForeColor = System.Drawing.Color.DarkBlue
            LpnCodeLbl.Name = "LpnInfoCodeLblValue"
            LpnCodeLbl.Text = o.LpnCode
            LpnCodeLbl.Location = Me.LblLpnCode.Location
            LpnCodeLbl.Size = Me.LblLpnCode.Size

            LpnDescriptionLbl.ForeColor = System.Drawing.Color.Black
            LpnDescriptionLbl.Name = "LpnInfoDescriptionLblValue"
            LpnDescriptionLbl.Text = o.LpsDescription
            LpnDescriptionLbl.Location = Me.LblLpnDescription.Location
            LpnDescriptionLbl.Size = Me.LblLpnDescription.Size

            LineLbl.Dock = System.Windows.Forms.DockStyle.Bottom
            LineLbl.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
            LineLbl.ForeColor = System.Drawing.Color.DarkGray
            LineLbl.Location = Me.LpnInfoLineLbl.Location
            LineLbl.Name = "LpnInfoLineLbl"
            LineLbl.Size = Me.LpnInfoLineLbl.Size
            LineLbl.Text = "__________________________________"
            LineLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter

            Me.HPanels.Add(Index, PanelLpn)

        Catch e As Exception
            Debug.WriteLine(e.Message)
        End Try
    End Sub

    Private Sub AddRef(ByVal o As VinLpnItemsVo4SDO)
        Try
            Dim Index As Integer = Me.CountPanel
            Me.CountPanel += 1
            Dim Panel As New Panel
            Dim MaiAuxLbl, MaiDescriptionLbl As New Label
            Dim LpiQtyLbl, UomMtxDescriptionLbl As New Label
            Dim LineLbl As New Label
            ' Each item row gets its own context menu, whose single entry opens the SKU detail
            ' through MitSelect_Click.
            Dim ctxMnu As New ContextMenu
            Dim mnuItm As New MenuItem()
            mnuItm.Text = My.Resources.MobileLang.ViewDetailSkuSelectLbl
            AddHandler mnuItm.Click, AddressOf MitSelect_Click
            ctxMnu.MenuItems.Add(mnuItm)

            Panel.Controls.Add(MaiAuxLbl)
            Panel.Controls.Add(MaiDescriptionLbl)
            Panel.Controls.Add(LpiQtyLbl)
            Panel.Controls.Add(UomMtxDescriptionLbl)
            Panel.Controls.Add(LineLbl)
            Panel.ContextMenu = ctxMnu
            Panel.Dock = DockStyle.Top
            Panel.Location = New Point(0, 0)
            Panel.Name = "ItemInfoPnl"
            Panel.Size = Me.ItemInfoPnl.Size
            ' The LPN item is stored in Tag so that MitSelect_Click can get it back from the panel
            ' the menu was opened on.
            Panel.Tag = o
            Panel.Parent = Me.PnlDetail

            MaiAuxLbl.Font = New Font("Tahoma", 8.0!, FontStyle.Bold)
            MaiAuxLbl.ForeColor = System.Drawing.Color.DarkBlue
            MaiAuxLbl.Location = Me.LblItemCode.Location
            MaiAuxLbl.Name = "ItemInfoCodeLblValue"
            MaiAuxLbl.Size = Me.LblItemCode.Size
            MaiAuxLbl.Text = o.MaiSku

            MaiDescriptionLbl.ForeColor = System.Drawing.Color.Black
            MaiDescriptionLbl.Location = Me.LblItemDescription.Location
            MaiDescriptionLbl.Name = "ItemInfoDescriptionLblValue"
            MaiDescriptionLbl.Size = Me.LblItemDescription.Size
            MaiDescriptionLbl.Text = o.MaiDescription

            LpiQtyLbl.ForeColor = System.Drawing.Color.Black
            LpiQtyLbl.Location = Me.LblItemQty.Location
            LpiQtyLbl.Name = "ItemInfoQtyLblValue"
            LpiQtyLbl.Size = Me.LblItemQty.Size
            LpiQtyLbl.Text = o.LpiQty

            UomMtxDescriptionLbl.ForeColor = System.Drawing.Color.Black
            UomMtxDescriptionLbl.Location = Me.LblItemUom.Location
            UomMtxDescriptionLbl.Name = "ItemInfoUomLblValue"
            UomMtxDescriptionLbl.Size = Me.LblItemUom.Size
            UomMtxDescriptionLbl.Text = o.UomDescription

            LineLbl.Dock = System.Windows.Forms.DockStyle.Bottom
            LineLbl.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
            LineLbl.ForeColor = System.Drawing.Color.DarkGray
            LineLbl.Location = Me.ItemInfoLineLbl.Location
            LineLbl.Name = "ItemInfoLineLbl"
            LineLbl.Size = Me.ItemInfoLineLbl.Size
            LineLbl.Text = "__________________________________"
            LineLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter

            Me.HPanels.Add(Index, Panel)

        Catch e As Exception
            Debug.WriteLine(e.Message)
        End Try
    End Sub

    Private Sub BtnChild_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub BtnBackChild_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub ClearForm()
        ' Only removes controls from PnlDetail; HPanels is emptied later by RefreshLpnItemList.
        Me.PnlDetail.Controls.Clear()
        Me.PnlConfirm.Visible = False
        Me.TxtLpnCode.Text = ""
        Me.LblStatus.Text = ""
        Me.CountPanel = 0
        Me.Lpn = Nothing
        ' Hides or disables every action that needs a loaded LPN, until the completed handler
        ' turns them back on.
        Me.BtnSelectLocation.Visible = False
        Me.BtnPutaway.Enabled = False
        Me.MitLocation.Enabled = False
        Me.LblRangeLpn.Text = String.Format("{0} - {1} de {2}", 0, 0, 0)
        Me.LblLpnSelected.Text = ""
        Me.BtnInterface.Visible = False
        Me.TxtLpnCode.Focus()
    End Sub

    Private Sub BtnPutaway_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPutaway.Click
        ' Both an LPN from the last load and a chosen RackPosition are required; if either is
        ' missing, the click does nothing.
        If Me.Lpn Is Nothing Or Me.RackPosition Is Nothing Then
            Return
        End If
        Try
            If MessageBox.Show(My.Resources.MobileLang.PutawayFrmConfirmQuestionMessage, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                ' The server confirms by putaway task id and LPN id in the current owner and
                ' depot. If this call throws, no success message is shown and the form stays open.
                ServiceMobile.ConfirmPutawayTask(Me.PutawayTask.PwtId, Me.Lpn.LpnId, ctx.TmtOwner.OwnId, ctx.TmtDepot.DptId, ctx.TscUser.UsrName)
                MessageBox.Show(My.Resources.MobileLang.PutawayFrmPutawaySuccessfully, My.Resources.MobileLang.AppMsgBoxAlertTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                ' Passing True ends the task instead of pausing it when control goes back to the
                ' parent.
                Me.BackForm_Action(True)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub BtnSelectLocation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSelectLocation.Click
        Try
            ' A task with no notes has no assigned destination, so the user is told the location
            ' is empty instead of being asked to scan one.
            If Not Me.Task.TskNotes Is Nothing Then
                Dim InputLocation As New InputBoxLocationFrm(My.Resources.MobileLang.PutawayFormInputTextLocationLbl, True, False, False)
                Dim Location As VlyLocationsVo1SDO = InputLocation.ShowDialog()
                If Not Location Is Nothing Then
                    ' The scanned location is accepted only if its LocReference equals the putaway
                    ' task's PwtLocationId; otherwise RackPosition is left unchanged.
                    If Location.LocReference <> PutawayTask.PwtLocationId Then
                        MessageBox.Show(My.Resources.MobileLang.PutawayFrmLocationAlertMessage, My.Resources.MobileLang.AppMsgBoxNotValidAlert, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                        Return
                    End If
                    Me.RackPosition = Location
                    Me.LblConfirmLocationDstValue.Text = Location.LocCode
                    Me.LblConfirmLocationDstValue.ForeColor = Color.Black
                End If
            Else
                MessageBox.Show(My.Resources.MobileLang.PutawayFrmLocationEmpty, My.Resources.MobileLang.AppMsgBoxAlertTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub MIBackForm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MIBackForm.Click
        ' Leaving through the menu pauses the task, but only after the user confirms; No is the
        ' default button.
        If MessageBox.Show(My.Resources.MobileLang.AppPauseTaskQuestionMessage, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            BackForm_Action()
        End If
    End Sub

    Private Sub BackForm_Action(Optional ByVal EndTask As Boolean = False)
        ' From TasksFrm the pause goes through _TasksFrm.PauseTask, and a finished task refreshes
        ' the list. Otherwise it is sent straight to the service. EndTask skips the pause in both
        ' cases.
        If TypeOf Me.ParentForm Is TasksFrm Then
            _TasksFrm.Enabled = False
            _TasksFrm.Show()
            _TasksFrm.Enabled = True
            If EndTask Then
                _TasksFrm.RefreshTasks()
            Else
                _TasksFrm.PauseTask(Me.Task)
            End If
            _TasksFrm.BringToFront()
        Else
            ' With EndTask set and a parent other than TasksFrm, no service call is made before
            ' closing.
            If EndTask Then

            Else
                ServiceMobile.TmtTasksPause(Me.Task.TskId, ctx.TscUser.UsrName)
            End If
        End If
        ' The form closes on every path, whichever parent or branch was taken.
        Me.Close()
    End Sub

    Private mBW As System.ComponentModel.BackgroundWorker
    Private Lpn As VinLpnsVo6SDO
    Private LpnItems As VinLpnItemsVo4SDO()
    Private LpnItemsCount As Long
    Private SkuValue As String

    Private Sub InitBW()
        mBW = New System.ComponentModel.BackgroundWorker()
        AddHandler mBW.RunWorkerCompleted, AddressOf Me.mBW_RunWorkerCompleted
        AddHandler mBW.DoWork, AddressOf Me.mBW_DoWork
        mBW.WorkerReportsProgress = True
        mBW.WorkerSupportsCancellation = True
    End Sub

    Private Sub RefreshLpnItemList(ByVal CurrentIndex As Integer, ByVal LpnCode As String, Optional ByVal Sku As String = Nothing)
        ' A request that arrives while a load is running is dropped, not queued, so quick repeated
        ' clicks trigger only one fetch.
        If mBW.IsBusy Then Return
        Cursor.Current = Cursors.WaitCursor
        ' Old row panels are disposed before the controls and the map are cleared, because
        ' clearing would drop the only references to them.
        Me.DisposeRowPanels()
        Me.PnlDetail.Controls.Clear()
        Me.HPanels.Clear()
        Me.LpnCode = LpnCode
        SkuValue = Sku
        ' CurrentIndex is passed as the worker argument; mBW_DoWork copies it into the field that
        ' the completed handler uses for the range label.
        mBW.RunWorkerAsync(CurrentIndex)
    End Sub

    Private Sub DisposeRowPanels()
        For Each RowPanel As Panel In Me.HPanels.Values
            Util.DisposeRowPanel(RowPanel)
        Next
    End Sub

    ''' <summary>
    ''' This runs on the worker. It only fills fields that the completed handler reads. Errors are
    ''' written to debug output and passed on to the completed handler, which shows them.
    ''' </summary>
    Private Sub mBW_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        Try
            Dim index As Integer = CInt(e.Argument)
            Me.CurrentIndex = index
            ' The four service calls run one after another. If any of them throws, the rest are
            ' skipped, and the fields already assigned keep their new values.
            Lpn = ServiceMobile.VinLpnsVo6GetList(ctx.TmtOwner.OwnId, ctx.TmtDepot.DptId, Me.LpnCode)
            LpnItems = ServiceMobile.VinLpnItemsVo4GetList(Me.CurrentIndex, FetchSize, ctx.TmtOwner.OwnId, ctx.TmtDepot.DptId, Me.LpnCode, SkuValue)
            LpnItemsCount = ServiceMobile.VinLpnItemsVo4RowCount(ctx.TmtOwner.OwnId, ctx.TmtDepot.DptId, Me.LpnCode, SkuValue)
            PutawayTask = ServiceMobile.TinPutawayTasksVOGetByKey(Me.Task.TskOrderId)
        Catch e1 As Exception
            Debug.WriteLine("Thread.DoWork: " & e1.Message)
            Throw
        End Try
    End Sub

    Private Sub mBW_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
        Try
            Try
                If Not e.Error Is Nothing Then
                    ' A worker error is rethrown into the inner Catch so that it is shown in a
                    ' message box, with the cursor reset.
                    Throw e.Error
                End If
                ' An unknown LPN code leaves the form in its cleared state with no message.
                If Lpn Is Nothing Then
                    Return
                End If
                Cursor.Current = Cursors.WaitCursor

                If Not Me.Task.TskNotes Is Nothing Then
                    Dim aux() As String = Me.LblTaskDescription.Text.Split(New Char() {" "c})
                    ' Compares the second space-separated word of the shown task description with
                    ' the loaded LPN code and warns when they differ; the load still goes on.
                    If Not aux(1) = Lpn.LpnCode Then
                        MessageBox.Show(My.Resources.MobileLang.PutawayFrmLpnAlertMessage, My.Resources.MobileLang.AppMsgBoxAlertTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    End If
                Else
                    MessageBox.Show(My.Resources.MobileLang.PutawayFrmLocationEmpty, My.Resources.MobileLang.AppMsgBoxAlertTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                End If
                Me.LblLpnSelected.Text = Lpn.LpnCode
                Me.BtnInterface.Visible = True
                Me.MitLocation.Enabled = True
                Me.BtnPutaway.Enabled = True
                Me.PnlConfirm.Visible = True
                Me.BtnSelectLocation.Visible = True
                ' The interface button is blue for "CI" and red for any other value, and its
                ' caption shows the value itself.
                If (Lpn.LpnInterface = "CI") Then
                    Me.BtnInterface.BackColor = Color.DodgerBlue
                Else
                    Me.BtnInterface.BackColor = Color.Red
                End If
                Me.BtnInterface.Text = Lpn.LpnInterface
                Me.LblStatus.Text = Lpn.LpsDescription
                Me.LblLocationValue.Text = Lpn.LpnLocation
                ' With no item array the header fields are filled but the range label and paging
                ' buttons are not updated.
                If LpnItems Is Nothing Then Return
                For Each LpnItem As VinLpnItemsVo4SDO In LpnItems
                    Me.AddRef(LpnItem)
                Next

                Dim count As Integer = LpnItems.Length
                ' finish is the last row number on the page: for CurrentIndex 5, 3 items returned
                ' and a total of 8, the label reads "6 - 8 de 8", Previous is enabled because 5 >
                ' 0, and Next is disabled because 10 < 8 is false.
                Dim finish As Integer = Me.CurrentIndex + Math.Min(FetchSize, count)

                Me.LblRangeLpn.Text = String.Format("{0} - {1} de {2}", Me.CurrentIndex + 1, finish, Me.LpnItemsCount)
                Me.BtnPreviousRangeLpn.Enabled = (Me.CurrentIndex > 0)
                Me.BtnNextRangeLpn.Enabled = ((Me.CurrentIndex + FetchSize) < Me.LpnItemsCount)

            Catch Ek As Exception
                Cursor.Current = Cursors.Default
                MessageBox.Show(Ek.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            End Try
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub TxtLpnCode_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtLpnCode.KeyUp
        Try
            If e.KeyCode = Keys.Enter Then
                If Not Me.TxtLpnCode.Text.Trim = "" Then
                    Dim LpnCode As String = Me.TxtLpnCode.Text
                    ' ClearForm empties TxtLpnCode, so the scanned code is copied into a local
                    ' first.
                    Me.ClearForm()
                    Me.RefreshLpnItemList(FetchStart, LpnCode)
                End If
            End If
        Catch exp As Exception
            MessageBox.Show(exp.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub BtnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRefreshLpn.Click
        If Lpn Is Nothing Then
            Exit Sub
        End If
        SkuValue = ""
        ' Reloads the current page of the loaded LPN. Because the Sku argument is omitted,
        ' RefreshLpnItemList sets SkuValue to Nothing and the reload has no SKU filter.
        Me.RefreshLpnItemList(Me.CurrentIndex, Me.Lpn.LpnCode)
    End Sub

    Private Sub BtnPreviousRange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreviousRangeLpn.Click
        If Lpn Is Nothing Then
            Exit Sub
        End If
        ' Moves back one page; the button is enabled only when CurrentIndex > 0, and starting from
        ' 0 in steps of 5 keeps the offset from going below zero.
        Me.RefreshLpnItemList(Me.CurrentIndex - FetchSize, Me.Lpn.LpnCode)
    End Sub

    Private Sub BtnNextRange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNextRangeLpn.Click
        If Lpn Is Nothing Then
            Exit Sub
        End If
        ' Moves forward one page; the completed handler enables this only while CurrentIndex + 5
        ' is below the total row count.
        Me.RefreshLpnItemList(Me.CurrentIndex + FetchSize, Me.Lpn.LpnCode)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMoreLpn.Click
        ' The toggle state is read from the button caption: "˅" means the search panel is open, so
        ' the click hides it and shows "^".
        If Me.BtnMoreLpn.Text = "˅" Then 'Recoger Panel
            Me.BtnMoreLpn.Text = "^"
            Me.PnlNavigatorSearch.Visible = False
        Else 'Extender Panel
            Me.BtnMoreLpn.Text = "˅"
            Me.PnlNavigatorSearch.Visible = True
        End If
    End Sub

    Private Sub TxtListSkuSearch_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtListSku.KeyUp
        Try
            If e.KeyCode = Keys.Enter Then
                If Not Me.Lpn Is Nothing AndAlso (Not Me.TxtListSku.Text.Trim = "") Then
                    ' A SKU search always restarts at the first page and uses the LPN that is
                    ' already loaded.
                    Me.RefreshLpnItemList(FetchStart, Me.Lpn.LpnCode, Me.TxtListSku.Text)
                End If
            End If
        Catch exp As Exception
            MessageBox.Show(exp.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub BtnInterface_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnInterface.Click
        Try
            If Lpn Is Nothing Then
                Exit Sub
            End If
            ' Only a "CI" LPN can be opened. The reload after the service call runs in the
            ' background, so the success message may appear before the new state is shown.
            If (Lpn.LpnInterface = "CI") Then
                If (MessageBox.Show(My.Resources.MobileLang.LpnOIAlert, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes) Then
                    Cursor.Current = Cursors.WaitCursor
                    ServiceMobile.LpnOpenInterface(Me.Lpn.LpnId, ctx.TscUser.UsrName)
                    Me.RefreshLpnItemList(FetchStart, Me.Lpn.LpnCode)
                    MessageBox.Show(My.Resources.MobileLang.LpnDoItOIAlert, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.OK, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                End If
            Else
                MessageBox.Show(My.Resources.MobileLang.LpnOINotValidAlert, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

            End If
        Catch Ek As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(Ek.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub MitSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            _QueryViewDetailSkuFrm = New QueryViewDetailSkuFrm
            ' Walks from the clicked menu item to its ContextMenu, then to the panel it was opened
            ' on, to reach the item AddRef stored in Tag.
            Dim MnuItm As MenuItem = sender
            Dim ConMnu As ContextMenu = MnuItm.Parent
            Dim LpnPanel As Panel = ConMnu.SourceControl
            Dim LpnItem As VinLpnItemsVo4SDO = LpnPanel.Tag
            _QueryViewDetailSkuFrm.Show()
            _QueryViewDetailSkuFrm.Refresh()
            _QueryViewDetailSkuFrm.Initialize(LpnItem.LpnOwnerId, LpnItem.LpnDepotId, LpnItem.LpiId, LpnItem.LpnCode)
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub

    Private Sub MitSetTaskLocation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MitSetTaskLocation.Click
        Try
            ' The location can only be reassigned after the worker has fetched the putaway task.
            If Me.PutawayTask Is Nothing Then
                Return
            End If
            Dim InputLocation As New InputBoxLocationFrm(My.Resources.MobileLang.PutawayFormInputTextSetTaskLocationLbl, True, False, False)
            Dim NewLocation As VlyLocationsVo1SDO = InputLocation.ShowDialog()
            If Not NewLocation Is Nothing Then
                ' The server is updated first; the local task, RackPosition and labels change only
                ' if this call returns without an exception.
                ServiceMobile.setPutawayTaskLocation(Me.PutawayTask.PwtId, ctx.TmtOwner.OwnId, ctx.TmtDepot.DptId, "U", NewLocation.LocReference, ctx.TscUser.UsrName)

                Me.PutawayTask.PwtLocationType = "U"
                ' Keeping PwtLocationId in step with the server means a later scan in
                ' BtnSelectLocation_Click is checked against the new location.
                Me.PutawayTask.PwtLocationId = NewLocation.LocReference
                ' Setting RackPosition here lets the putaway be confirmed without scanning the
                ' location again.
                Me.RackPosition = NewLocation
                Dim NewLocationName As String = NewLocation.LocCode
                ' Uses the LpnCode field, which holds the code last passed to Initialize or
                ' RefreshLpnItemList.
                Me.LblTaskDescription.Text = "Relocate " & LpnCode & " to " & NewLocationName
                Me.LblConfirmLocationDstValue.Text = NewLocationName
                Me.LblConfirmLocationDstValue.ForeColor = Color.Black
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub MitReleaseTaskLocation_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If MessageBox.Show(My.Resources.MobileLang.PutawayFrmReleaseLocationConfirmMessage, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Cursor.Current = Cursors.WaitCursor
                ServiceMobile.releasePutawayTaskLocation(Me.PutawayTask.PwtId, ctx.TmtOwner.OwnId, ctx.TmtDepot.DptId, ctx.TscUser.UsrName)
                Cursor.Current = Cursors.Default
                ' Clearing RackPosition makes BtnPutaway_Click return early until a new location
                ' is set or scanned.
                Me.RackPosition = Nothing
                Me.PutawayTask.PwtLocationType = Nothing
                Me.PutawayTask.PwtLocationId = Nothing
                Me.LblTaskDescription.Text = My.Resources.MobileLang.PutawayFrmLocationEmpyAlert
                MessageBox.Show(My.Resources.MobileLang.PutawayFrmReleaseSuccessfullyAlert, My.Resources.MobileLang.AppMsgBoxMessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

End Class
