' Runs one inbound task on a handheld form: the user scans an LPN code, the form loads that LPN
' and a page of its items, and then lets the user open the container, add items, close it at a
' confirmed location, or reopen its interface. Loading always goes through RefreshLpnItemList,
' which stores the LPN code and SKU filter in fields and starts the BackgroundWorker. mBW_DoWork
' fills Lpn, LpnItems and LpnItemsCount from _Definitions.ServiceMobile. mBW_RunWorkerCompleted
' then shows them on the UI thread, building one panel per item with AddRef and setting button
' states and paging. Initialize must be called before any action, because every service call uses
' the stored Task.
Imports System.ComponentModel

Public Class InboundOrderFrm
    ''' <summary>
    ''' Keyed by the running CountPanel value, so keys are 0, 1, 2… in build order.
    ''' RefreshLpnItemList empties it, but only ClearForm resets the counter.
    ''' </summary>
    Dim HPanels As New Hashtable
    Dim CountPanel As Integer = 0

    Private Task As BrireRa.VmtTasksVo1SDO
    Private CodeLpn As String
    ''' <summary>
    ''' Zero-based offset of the first page. Every new scan, SKU search, item addition and interface
    ''' reopen loads from here.
    ''' </summary>
    Private Const FetchStart As Integer = 0
    ''' <summary>
    ''' Page size sent to the item query and used in the range and Next/Previous arithmetic.
    ''' </summary>
    Private Const FetchSize As Integer = 5
    ''' <summary>
    ''' Offset of the page currently shown. mBW_DoWork writes it from the worker argument; Refresh
    ''' and the paging buttons read it.
    ''' </summary>
    Private CurrentIndex As Integer
    ''' <summary>
    ''' Created once in InitBW and reused for every load. Only one load can run at a time.
    ''' </summary>
    Private mBW As BackgroundWorker

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        SetResources()
        ' Must run before any RefreshLpnItemList call, which dereferences mBW.
        InitBW()
        LblContainer.Font = New Font("Tahoma", 8, FontStyle.Bold)

    End Sub
    Private Sub SetResources()
        Me.Text = My.Resources.MobileLang.AppName
        LblTitle.Text = My.Resources.MobileLang.InboundOrderFrmTitleLbl
        LblContainer.Text = My.Resources.MobileLang.AppLpnContainerLbl
        BtnAddItems.Text = My.Resources.MobileLang.AppAddBtn
        BtnOpenContainer.Text = My.Resources.MobileLang.AppOpenContainerLbl
        BtnCloseContainer.Text = My.Resources.MobileLang.AppCloseContainerLbl
    End Sub

    ''' <summary>
    ''' Stores the task whose TskId is passed to the open and close service calls. ClearForm then
    ''' leaves the container buttons disabled until an LPN has loaded.
    ''' </summary>
    Public Sub Initialize(ByVal Task As BrireRa.VmtTasksVo1SDO)
        LblCurrentUser.Text = _Definitions.ctx.TscUser.UsrName
        Me.Task = Task
        LblTitle.Text = My.Resources.MobileLang.InboundOrderFrmTitleLbl & " [" & Task.TskId & "]"
        ClearForm()

    End Sub
    ''' <summary>
    ''' Resets the display before a new LPN scan. Unlike ClearForm, it also empties SkuValue and the
    ''' SKU search box, and it leaves CountPanel and the button states as they are.
    ''' </summary>
    Private Sub ClearPanel()
        SkuValue = ""
        TxtLpn.Text = ""
        LblLpnSelected.Text = ""
        TxtListSku.Text = ""
        LblStatus.Text = ""
        LblLocationValue.Text = ""
        PnlDetail.Controls.Clear()
        ' Range label shape is "first - last de total", the same format mBW_RunWorkerCompleted
        ' fills in.
        LblRangeLpn.Text = String.Format("{0} - {1} de {2}", 0, 0, 0)
        BtnInterface.Visible = False
    End Sub
    ''' <summary>
    ''' Builds a summary panel for an LPN by copying position and size from the designer template
    ''' controls LpnInfoPnl, LblLpnCode, LblLpnDescription and LpnInfoLineLbl.
    ''' </summary>
    Private Sub AddLPN(ByVal o As BrireRa.VinLpnsVo6SDO, ByVal Section As String)
        Try
            ' The index is read before the increment, so the first panel after a ClearForm is
            ' stored under key 0.
            Dim ItemIndex As Integer = CountPanel
            CountPanel += 1

            Dim oPanel As New Panel
            Dim LblValue As New Label
            Dim LblDescriptionValue As New Label
            Dim LblLine As New Label


            oPanel.Controls.Add(LblValue)
            oPanel.Controls.Add(LblDescriptionValue)
            oPanel.Controls.Add(LblLine)

            oPanel.Dock = DockStyle.Top
            oPanel.Location = LpnInfoPnl.Location
            oPanel.Name = "LpnInfoPnl"
            oPanel.Size = LpnInfoPnl.Size
            oPanel.Tag = New Date(2013, 8, 23, 12, 8, 2, 907)
            ' Assigning Parent is what adds the panel to PnlDetail.Controls and makes it visible;
            ' PnlDetail.Controls.Clear removes it again.
            oPanel.Parent = PnlDetail

            LblValue.Font = New Font("Tahoma", 8.6!, FontStyle.Bold)
            LblValue.ForeColor = Color.DarkBlue
            LblValue.Name = "LpnInfoCodeLblValue"
            LblValue.Text = o.LpnCode
            LblValue.Location = LblLpnCode.Location
            LblValue.Size = LblLpnCode.Size

            LblDescriptionValue.ForeColor = Color.Black
            LblDescriptionValue.Name = "LpnInfoDescriptionLblValue"
            LblDescriptionValue.Text = o.LpsDescription
            LblDescriptionValue.Location = LblLpnDescription.Location
            LblDescriptionValue.Size = LblLpnDescription.Size

            LblLine.Dock = DockStyle.Bottom
            LblLine.Font = New Font("Tahoma", 9.0!, FontStyle.Bold)
            LblLine.ForeColor = Color.DarkGray
            LblLine.Location = LpnInfoLineLbl.Location
            LblLine.Name = "LpnInfoLineLbl"
            LblLine.Size = LpnInfoLineLbl.Size
            LblLine.Text = "__________________________________"
            LblLine.TextAlign = ContentAlignment.TopCenter

            ' Hashtable.Add throws on a duplicate key. Because Parent was already set, the panel
            ' would then still be on screen even though it is not in HPanels.
            HPanels.Add(ItemIndex, oPanel)

        Catch ex As Exception
            ' Failures are only written to debug output, so the user sees a missing row rather
            ' than an error.
            Debug.WriteLine(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Builds one item row by cloning font, colour, position and size from the designer template
    ''' ItemInfoPnl and its labels. It also attaches a context menu whose select entry opens the SKU
    ''' detail form.
    ''' </summary>
    Private Sub AddRef(ByVal o As BrireRa.VinLpnItemsVo4SDO)
        Try
            Dim ItemIndex As Integer = CountPanel
            CountPanel += 1

            Dim oPanel As New Panel
            Dim LblValue As New Label
            Dim LblDescriptionValue As New Label
            Dim LblQtyValue As New Label
            Dim LblUomValue As New Label
            Dim LblLine As New Label

            ' Each panel gets its own ContextMenu, so MitSelect_Click can recover the exact panel
            ' through the menu's SourceControl.
            Dim mnu As New ContextMenu
            Dim itmSelect As New MenuItem()
            itmSelect.Text = My.Resources.MobileLang.ViewDetailSkuSelectLbl
            AddHandler itmSelect.Click, AddressOf MitSelect_Click
            mnu.MenuItems.Add(itmSelect)

            oPanel.Controls.Add(LblValue)
            oPanel.Controls.Add(LblDescriptionValue)
            oPanel.Controls.Add(LblQtyValue)
            oPanel.Controls.Add(LblUomValue)
            oPanel.Controls.Add(LblLine)
            oPanel.ContextMenu = mnu

            oPanel.Dock = ItemInfoPnl.Dock
            oPanel.Location = New Point(0, 0)
            oPanel.Name = ItemInfoPnl.Name
            oPanel.Size = ItemInfoPnl.Size
            ' The item object is kept in Tag; MitSelect_Click casts it back to read the owner,
            ' depot, line id and LPN code.
            oPanel.Tag = o
            oPanel.Parent = PnlDetail

            LblValue.Font = LblItemCode.Font
            LblValue.ForeColor = LblItemCode.ForeColor
            LblValue.Location = LblItemCode.Location
            LblValue.Name = "ItemInfoCodeLblValue"
            LblValue.Size = LblItemCode.Size
            LblValue.Text = o.MaiSku

            LblDescriptionValue.ForeColor = LblItemDescription.ForeColor
            LblDescriptionValue.Location = LblItemDescription.Location
            LblDescriptionValue.Name = "ItemInfoDescriptionLblValue"
            LblDescriptionValue.Size = LblItemDescription.Size
            LblDescriptionValue.Text = o.MaiDescription

            LblQtyValue.ForeColor = LblItemQty.ForeColor
            LblQtyValue.Location = LblItemQty.Location
            LblQtyValue.Name = "ItemInfoQtyLblValue"
            LblQtyValue.Size = LblItemQty.Size
            LblQtyValue.Text = o.LpiQty

            LblUomValue.ForeColor = LblItemUom.ForeColor
            LblUomValue.Location = LblItemUom.Location
            LblUomValue.Name = "ItemInfoUomLblValue"
            LblUomValue.Size = LblItemUom.Size
            LblUomValue.Text = o.UomDescription

            LblLine.Dock = ItemInfoLineLbl.Dock
            LblLine.Font = ItemInfoLineLbl.Font
            LblLine.ForeColor = ItemInfoLineLbl.ForeColor
            LblLine.Location = ItemInfoLineLbl.Location
            LblLine.Name = ItemInfoLineLbl.Name
            LblLine.Size = ItemInfoLineLbl.Size
            LblLine.Text = ItemInfoLineLbl.Text
            LblLine.TextAlign = ItemInfoLineLbl.TextAlign

            HPanels.Add(ItemIndex, oPanel)

        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub
    Private Sub BtnChild_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub BtnBackChild_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Full reset to the initial scan state. Open and Close are disabled, Add is hidden, the panel
    ''' counter goes back to 0, and focus returns to the LPN box.
    ''' </summary>
    Private Sub ClearForm()
        PnlDetail.Controls.Clear()
        TxtLpn.Text = ""
        LblStatus.Text = ""
        LblLpnSelected.Text = ""
        LblLocationValue.Text = ""
        CountPanel = 0
        BtnAddItems.Visible = False
        BtnOpenContainer.Enabled = False
        BtnCloseContainer.Enabled = False
        LblRangeLpn.Text = String.Format("{0} - {1} de {2}", 0, 0, 0)
        BtnInterface.Visible = False
        TxtLpn.Focus()
    End Sub
    Private Sub BtnOpenContainer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOpenContainer.Click
        ' Every container action needs an LPN loaded by mBW_RunWorkerCompleted.
        If Lpn Is Nothing Then
            Exit Sub
        End If

        Try
            ' The confirmation defaults to No. On success the buttons are switched locally to the
            ' opened state without reloading the LPN. A service failure shows its message and
            ' leaves the buttons unchanged.
            If MessageBox.Show(My.Resources.MobileLang.AppOpenContainerQuestionMessage, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                _Definitions.ServiceMobile.OpenInboundTaskContainer(Task.TskId, Lpn.LpnId, _Definitions.ctx.TscUser.UsrName)
                BtnOpenContainer.Enabled = False
                BtnCloseContainer.Enabled = True
                BtnAddItems.Visible = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
    Private Sub BtnCloseContainer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCloseContainer.Click
        If Lpn Is Nothing Then
            Exit Sub
        End If

        Try
            Try
                ' LpnChilds comes from the last load, so an LPN fetched with zero children cannot
                ' be closed until it is reloaded.
                If Lpn.LpnChilds = 0 Then
                    MessageBox.Show(My.Resources.MobileLang.AppCloseContainerEmptyMessage, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
                    Exit Sub
                End If
                If MessageBox.Show(My.Resources.MobileLang.AppCloseContainerQuestionMessage, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    ' The location dialog prompt includes the task notes. Its ShowDialog returns a
                    ' location object, and a Nothing result aborts the close with no service call.
                    Dim frmLoc As New InputBoxLocationFrm(My.Resources.MobileLang.InboundOrderFrmOrderLocationConfirm & vbLf & Task.TskNotes, False, True, True)
                    Dim Location As BrireRa.VlyLocationsVo1SDO = frmLoc.ShowDialog()
                    frmLoc.Dispose()


                    If Location Is Nothing Then
                        Exit Sub
                    End If

                    Dim locType As String = Location.LocType
                    Dim locRef As Long = Location.LocReference
                    Cursor.Current = Cursors.WaitCursor


                    ' On success ClearForm returns the form to the empty scan state. On failure
                    ' the catch below shows the message and the loaded LPN stays on screen.
                    _Definitions.ServiceMobile.CloseInboundTaskContainer(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, Task.TskId, Lpn.LpnId, locType, locRef, _Definitions.ctx.TscUser.UsrName)

                    ClearForm()
                End If
            Catch ex As Exception
                Cursor.Current = Cursors.Default
                MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            End Try
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Opens the item entry form for the current task and LPN. After an OK result, the LPN reloads
    ''' from the first page with no SKU filter, so the new items and the child count are fetched
    ''' again.
    ''' </summary>
    Private Sub BtnAddItems_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnAddItems.Click
        Try
            Using frm As New InboundOrderItemFrm
            frm.Initialize(Task, Lpn)

            ' The code is captured before the modal dialog and passed to the reload, so the same
            ' LPN is fetched afterwards.
            Dim LpnCode As String = Lpn.LpnCode
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                MsgBox(My.Resources.MobileLang.InboundOrderFrmOrderSuccessfully)


                RefreshLpnItemList(FetchStart, LpnCode)
            End If
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub MIBackForm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MIBackForm.Click
        ' Leaving the form pauses the task, and only after confirmation; the default answer is No.
        If MessageBox.Show(My.Resources.MobileLang.AppPauseTaskQuestionMessage, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            BackForm_Action(True)
        End If
    End Sub

    ''' <summary>
    ''' Brings the task list form forward, disabling it while it is shown. When IsPause is True it
    ''' first asks that form to pause this task; the completion path passes False because the task
    ''' was just completed.
    ''' </summary>
    Private Sub BackForm_Action(ByVal IsPause As Boolean)
        _Definitions._TasksFrm.Enabled = False
        _Definitions._TasksFrm.Show()
        _Definitions._TasksFrm.Enabled = True
        If IsPause Then
            _Definitions._TasksFrm.PauseTask(Task)
        End If
        _Definitions._TasksFrm.BringToFront()
    End Sub

    'background worker
    Private Lpn As BrireRa.VinLpnsVo6SDO
    ''' <summary>
    ''' LpnItems and LpnItemsCount are written on the worker thread in mBW_DoWork and read on the UI
    ''' thread only in mBW_RunWorkerCompleted.
    ''' </summary>
    Private LpnItems() As BrireRa.VinLpnItemsVo4SDO
    Private LpnItemsCount As Long
    ''' <summary>
    ''' SKU filter passed to both the item query and the row count. Previous/Next carry it forward;
    ''' Refresh, AddItems and a new scan clear it.
    ''' </summary>
    Private SkuValue As String
    Private Sub InitBW()
        mBW = New BackgroundWorker()

        AddHandler mBW.RunWorkerCompleted, New RunWorkerCompletedEventHandler(AddressOf Me.mBW_RunWorkerCompleted)
        AddHandler mBW.DoWork, New DoWorkEventHandler(AddressOf Me.mBW_DoWork)
        mBW.WorkerReportsProgress = True
        mBW.WorkerSupportsCancellation = True
    End Sub
    ''' <summary>
    ''' Clears the displayed rows, records the LPN code and filter for mBW_DoWork, and starts the
    ''' worker with the page offset as its argument. It returns at once; the screen is filled later
    ''' by mBW_RunWorkerCompleted.
    ''' </summary>
    Private Sub RefreshLpnItemList(ByVal CurrentIndex As Integer, ByVal LpnCode As String, Optional ByVal Sku As String = Nothing)
        Cursor.Current = Cursors.WaitCursor
        PnlDetail.Controls.Clear()
        HPanels.Clear()
        Me.CodeLpn = LpnCode
        SkuValue = Sku
        Try
            ' RunWorkerAsync throws if a load is still running, for example after a second Enter
            ' press. That error is shown here and the new request is dropped.
            mBW.RunWorkerAsync(CurrentIndex)
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try


    End Sub
    Private Sub mBW_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        Try
            Dim mCurrentIndex As Integer = CType(e.Argument, Integer)
            Me.CurrentIndex = mCurrentIndex

            ' Three calls in sequence on the worker thread: the LPN header, one page of at most
            ' FetchSize items from the offset, and the total row count with the same SKU filter.
            ' The count drives the range label and the Next button.
            Me.Lpn = _Definitions.ServiceMobile.VinLpnsVo6GetList(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, Me.CodeLpn)
            Me.LpnItems = _Definitions.ServiceMobile.VinLpnItemsVo4GetList(Me.CurrentIndex, FetchSize, _Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, Me.CodeLpn, SkuValue)
            Me.LpnItemsCount = _Definitions.ServiceMobile.VinLpnItemsVo4RowCount(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, Me.CodeLpn, SkuValue)

        Catch ex As Exception
            ' Rethrowing lets the BackgroundWorker hand the exception to mBW_RunWorkerCompleted as
            ' e.Error.
            Throw ex
        End Try
    End Sub

    Private Sub mBW_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
        Try
            ' Rethrown on the UI thread, so the catch below can show the worker's error in a
            ' message box.
            If Not e.Error Is Nothing Then Throw e.Error


            ' When the service returns no LPN, the detail area stays empty and the container
            ' buttons keep their previous state.
            If Lpn Is Nothing Then Exit Sub

            LblLpnSelected.Text = Lpn.LpnCode
            BtnInterface.Visible = True
            ' Only the value "CI" gives the blue colour; any other value, including an empty one,
            ' shows red.
            If Lpn.LpnInterface = "CI" Then
                BtnInterface.BackColor = Color.DodgerBlue
            Else
                BtnInterface.BackColor = Color.Red
            End If


            BtnInterface.Text = Lpn.LpnInterface
            LblStatus.Text = Lpn.LpsDescription
            LblLocationValue.Text = Lpn.LpnLocation
            ' With no item array, the header is shown, but the button states and the range label
            ' are left untouched.
            If LpnItems Is Nothing Then Exit Sub

            For Each oItem In LpnItems
                AddRef(oItem)
            Next
            ' Open is allowed only when the interface value is empty; Close and Add Items only
            ' when it is "OI". With VB string comparison, a Nothing value also counts as empty.
            BtnOpenContainer.Enabled = Lpn.LpnInterface = String.Empty
            BtnCloseContainer.Enabled = Lpn.LpnInterface = "OI"
            BtnAddItems.Visible = Lpn.LpnInterface = "OI"

            Dim ArrLength As Integer = LpnItems.Length

            ' Example: offset 5, 3 items returned and a count of 8 give "6 - 8 de 8"; Previous is
            ' enabled because 5 > 0, and Next is disabled because 5 + 5 is not below 8. An empty
            ' first page gives "1 - 0 de 0".
            Dim CurrentAuxIndex As Integer = CurrentIndex + Math.Min(FetchSize, ArrLength)
            LblRangeLpn.Text = String.Format("{0} - {1} de {2}", CurrentIndex + 1, CurrentAuxIndex, LpnItemsCount)

            BtnPreviousRangeLpn.Enabled = CurrentIndex > 0
            BtnNextRangeLpn.Enabled = (CurrentIndex + FetchSize) < LpnItemsCount

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)

        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Enter with non-blank text starts a fresh load of the first page. The text is passed
    ''' untrimmed, as typed.
    ''' </summary>
    Private Sub TxtLpn_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtLpn.KeyUp
        Try
            If e.KeyCode = Keys.Enter Then
                If Not TxtLpn.Text.Trim = "" Then
                    Dim mLpn As String = TxtLpn.Text

                    ClearPanel()
                    RefreshLpnItemList(FetchStart, mLpn)

                End If

            End If
        Catch ex As Exception

            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
    ''' <summary>
    ''' Reloads the same page offset but drops any SKU filter.
    ''' </summary>
    Private Sub BtnRefreshLpn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnRefreshLpn.Click
        If Lpn Is Nothing Then
            Exit Sub
        End If

        SkuValue = ""
        RefreshLpnItemList(CurrentIndex, Lpn.LpnCode)
    End Sub
    Private Sub BtnPreviousRangeLpn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPreviousRangeLpn.Click
        If Lpn Is Nothing Then
            Exit Sub
        End If
        ' Offsets only ever move in steps of FetchSize from 0, and Previous is enabled only when
        ' the offset is above 0, so the new offset stays at 0 or more.
        RefreshLpnItemList(CurrentIndex - FetchSize, Lpn.LpnCode, SkuValue)
    End Sub
    Private Sub BtnNextRangeLpn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnNextRangeLpn.Click
        If Lpn Is Nothing Then
            Exit Sub
        End If
        RefreshLpnItemList(CurrentIndex + FetchSize, Lpn.LpnCode, SkuValue)
    End Sub
    Private Sub BtnMoreLpn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnMoreLpn.Click
        ' Toggles between the two glyphs and hides or shows the navigator and search panel to
        ' match.
        If BtnMoreLpn.Text = "˅" Then
            BtnMoreLpn.Text = "^"
            PnlNavigatorSearch.Visible = False
        Else
            BtnMoreLpn.Text = "˅"
            PnlNavigatorSearch.Visible = True
        End If
    End Sub

    Private Sub TxtListSkuSearch_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtListSku.KeyUp
        Try
            If e.KeyCode = Keys.Enter Then

                ' A SKU search needs a loaded LPN and non-blank text, and it restarts at the first
                ' page.
                If Not Lpn Is Nothing AndAlso Not TxtListSku.Text.Trim = "" Then
                    RefreshLpnItemList(FetchStart, Lpn.LpnCode, TxtListSku.Text)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub BtnInterface_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnInterface.Click
        Try
            If Not Lpn Is Nothing Then
                ' Reopening is offered only when the interface value is "CI"; every other value
                ' gets the not-valid message.
                If Lpn.LpnInterface = "CI" Then
                    If MessageBox.Show(My.Resources.MobileLang.LpnOIAlert, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                        Cursor.Current = Cursors.WaitCursor
                        _Definitions.ServiceMobile.LpnOpenInterface(Lpn.LpnId, _Definitions.ctx.TscUser.UsrName)
                        ' The reload only starts here, so the success message below appears while
                        ' the data is still loading.
                        RefreshLpnItemList(FetchStart, Lpn.LpnCode)
                        MessageBox.Show(My.Resources.MobileLang.LpnDoItOIAlert, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.OK, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    End If
                Else
                    MessageBox.Show(My.Resources.MobileLang.LpnOINotValidAlert, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.OK, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                End If
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' A new detail form instance is stored in _Definitions on each selection, shown, and then
    ''' initialised with the ids read from the row's Tag. Any failure is only written to debug
    ''' output.
    ''' </summary>
    Private Sub MitSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            _Definitions._QueryViewDetailSkuFrm = New QueryViewDetailSkuFrm
            'obtenemos referencia al menu de contexto
            'gracias a las propiedades Parent que tienen algunos objetos
            'en este caso, el parent de un item de menú es el menú de contexto
            Dim mi As MenuItem = CType(sender, MenuItem)
            Dim mnu As ContextMenu = CType(mi.Parent, ContextMenu)

            'el SourceControl del menú, es el control que lo generó con el
            'clic derecho
            Dim pnl As Panel = CType(mnu.SourceControl, Panel)

            'el Tag de pnl, es el objeto con los datos que le colgamos
            'al crear el panel
            Dim o As BrireRa.VinLpnItemsVo4SDO = CType(pnl.Tag, BrireRa.VinLpnItemsVo4SDO)

            _Definitions._QueryViewDetailSkuFrm.Show()
            _Definitions._QueryViewDetailSkuFrm.Refresh()
            _Definitions._QueryViewDetailSkuFrm.Initialize(o.LpnOwnerId, o.LpnDepotId, o.LpiId, o.LpnCode)
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Try
            ' After confirmation the task is completed through the task list form, then the form
            ' returns there without pausing. If CompleteTask throws, the error is shown and the
            ' user stays on this form.
            If MessageBox.Show(My.Resources.MobileLang.TasksFrmCompleteTaskQuestionMessage, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                _Definitions._TasksFrm.CompleteTask(Task)
                BackForm_Action(False)
            End If
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try

    End Sub
End Class
