' Runs one pallet-move task on a handheld or desktop form. The operator scans an LPN, a background
' worker loads that LPN and one page of its items, and the LPN is checked against the pallet task.
' The operator then picks a destination location and confirms, after which control returns to the
' shared tasks form. Initialize sets the task state; pressing Enter in TxtLpnCode calls ClearForm
' and RefreshLpnItemList, and mBW_DoWork fills Lpn, LpnItems and LpnItemsCount for
' mBW_RunWorkerCompleted to render with AddRef. BtnSelectLocation_Click sets LocationType and
' LocationId, and BtnConfirmOrder_Click needs both Lpn and LocationId before it calls the service.
' Fields written on the worker thread are read only after the worker completes.
Imports System.Data.SqlServerCe
Imports System.ComponentModel
Imports DalvoDex.BrireRa

Public Class PalletOrderFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds each dynamically built panel, keyed by the CountPanel value taken when that panel was
    ''' created. RefreshLpnItemList empties it together with PnlDetail.
    ''' </summary>
    Private HPanels As Hashtable
    ''' <summary>
    ''' The next key for HPanels. It goes up by one for each panel built and is set back to 0 by
    ''' ClearForm.
    ''' </summary>
    Private CountPanel As Integer

    'Tareas - Estados
    Private Task As VmtTasksVo1SDO
    ''' <summary>
    ''' The loaded LPN must have this task's TpcLpnId, and its TpcId is what BtnConfirmOrder_Click
    ''' sends to the service.
    ''' </summary>
    Private PalletTask As TobPalletTasksVOSDO
    ''' <summary>
    ''' Set only by BtnSelectLocation_Click from the location the operator picks.
    ''' </summary>
    Private LocationType As String
    ''' <summary>
    ''' A Decimal assigned Nothing holds 0, so 0 here means no destination has been chosen, and the
    ''' confirm check tests for exactly that.
    ''' </summary>
    Private LocationId As Decimal

    'Tareas - Paginador
    Private Const FetchStart As Integer = 0
    ''' <summary>
    ''' The page size: each fetch asks for 5 items, and the previous and next buttons move
    ''' CurrentIndex by 5.
    ''' </summary>
    Private Const FetchSize As Integer = 5
    ''' <summary>
    ''' The zero-based offset of the first item on the current page, copied from the worker argument
    ''' in mBW_DoWork.
    ''' </summary>
    Private CurrentIndex As Integer
    ''' <summary>
    ''' Stored as a field because mBW_DoWork reads it on the worker thread instead of taking it as
    ''' an argument.
    ''' </summary>
    Private LpnCode As String

    'Tareas - Hilos
    Private mBW As BackgroundWorker


    ''' <summary>
    ''' Results of the last worker run. A non-Nothing Lpn is what enables the refresh, paging and
    ''' SKU search handlers.
    ''' </summary>
    Private Lpn As VinLpnsVo6SDO 
    Private LpnItems As VinLpnItemsVo4SDO() 
    Private LpnItemsCount As Long 

    ''' <summary>
    ''' The SKU filter passed to both the item page query and the row count query, so the count
    ''' matches the filtered list.
    ''' </summary>
    Private SkuValue As String 

    Public Sub New()
        Me.HPanels = New Hashtable()
        Me.CountPanel = 0
        ' Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        SetResources()
        ' Must run before any call to RefreshLpnItemList, which relies on mBW existing.
        Me.InitBW()
#If PocketPC Then
            Me.LblPallet.Font = New Font("Tahoma", 8, System.Drawing.FontStyle.Bold)
#ElseIf Desktop Then
            Me.LblPallet.Font = New Font("Arial", 12, System.Drawing.FontStyle.Bold)
#End If
    End Sub

    Private Sub SetResources()
        Me.Text = My.Resources.MobileLang.AppName

        Me.LblTitle.Text = My.Resources.MobileLang.PalletOrderFrmTitleLbl
        Me.LblPallet.Text = My.Resources.MobileLang.AppLpnPalletLbl

        Me.BtnConfirmOrder.Text = My.Resources.MobileLang.AppMsgBoxConfirmTitle
    End Sub
    ''' <summary>
    ''' Prepares the form for a new task. It resets the LPN and location state, adds " [TskId]" to
    ''' the current title text, and clears the detail area.
    ''' </summary>
    Public Sub Initialize(ByVal Task As VmtTasksVo1SDO, PalletTask As TobPalletTasksVOSDO)
        'GET CURREND USER
        Me.LblCurrentUser.Text = _Definitions.ctx.TscUser.UsrName
        Me.Task = Task
        Me.PalletTask = PalletTask

        'Estados Tarea - Null
        Me.Lpn = Nothing
        ' Sets LocationId to 0, which BtnConfirmOrder_Click treats as no location selected.
        Me.LocationId = Nothing
        Me.LocationType = Nothing

        'Paginador
        Me.LblTitle.Text += " [" & Task.TskId & "]"
        ClearForm()

        'Datos de la Tarea
        Me.LblTaskDescription.Text = Me.Task.TskDescription
        ' The task notes are shown in gray as a placeholder; a chosen location replaces them in
        ' black.
        Me.LblConfirmLocationDstValue.Text = Me.Task.TskNotes
        Me.LblConfirmLocationDstValue.ForeColor = Drawing.Color.Gray
    End Sub

#Region "Panels"
    ''' <summary>
    ''' Builds one LPN summary panel by copying sizes and positions from the design-time template
    ''' controls, so the runtime panel matches the designed layout.
    ''' </summary>
    Private Sub AddLPN(ByVal o As VinLpnsVo2SDO)
        Try
            Dim idx As Integer = Me.CountPanel
            Me.CountPanel += 1

            Dim newPnl As New Panel
            'LPN Code
            Dim LblCode As New Label
            'LPN Description
            Dim LblDescription As New Label
            'Childs
            Dim BtnChildsCount As New Button
            'Line
            Dim lbl As New Label


            newPnl.Controls.Add(LblCode)
            newPnl.Controls.Add(LblDescription)
            newPnl.Controls.Add(BtnChildsCount)
            newPnl.Controls.Add(lbl)

            newPnl.Dock = DockStyle.Top
            newPnl.Location = New System.Drawing.Point(0, 46)
            newPnl.Name = "LpnInfoPnl"
            newPnl.Size = Me.LpnInfoPnl.Size
            newPnl.Tag = New DateTime(2013, 8, 23, 12, 8, 2, 907)
            ' Setting Parent adds the panel to PnlDetail, and with DockStyle.Top each new panel
            ' docks above the ones added before it.
            newPnl.Parent = PnlDetail

            LblCode.Font = New Global.System.Drawing.Font("Tahoma", 8.6!, Drawing.FontStyle.Bold)
            LblCode.ForeColor = Global.System.Drawing.Color.DarkBlue
            LblCode.Location = New System.Drawing.Point(6, 1)
            LblCode.Name = "LpnInfoCodeLblValue"
            LblCode.Size = Me.LpnInfoCodeLblValue.Size
            LblCode.Text = o.Code

            LblDescription.ForeColor = Global.System.Drawing.Color.Black
            LblDescription.Location = Me.LpnInfoDescriptionLblValue.Location
            LblDescription.Name = "LpnInfoDescriptionLblValue"
            LblDescription.Size = Me.LpnInfoDescriptionLblValue.Size
            LblDescription.Text = o.Description

            BtnChildsCount.BackColor = Global.System.Drawing.Color.LightGray

            BtnChildsCount.Location = Me.LpnInfoChildsBtn.Location
            ' CountPanel has already been incremented here, so the first panel (key 0) gets a
            ' button named "LpnInfoChildsBtn_1" and a Tag such as "code.1".
            BtnChildsCount.Name = "LpnInfoChildsBtn_" & CountPanel
            BtnChildsCount.Size = Me.LpnInfoChildsBtn.Size
            BtnChildsCount.TabIndex = 3
            BtnChildsCount.Text = "[" & o.LpnChilds & "]"
            BtnChildsCount.Tag = o.Code & "." & Me.CountPanel
            AddHandler BtnChildsCount.Click, AddressOf BtnChild_Click


            lbl.Dock = DockStyle.Bottom
            lbl.Font = New Drawing.Font("Tahoma", 9, Drawing.FontStyle.Bold)
            lbl.ForeColor = System.Drawing.Color.DarkGray
            lbl.Location = Me.LpnInfoLineLbl.Location
            lbl.Name = "LpnInfoLineLbl"
            lbl.Size = Me.LpnInfoLineLbl.Size
            lbl.Text = "__________________________________"
            lbl.TextAlign = ContentAlignment.TopCenter

            ' The key is the pre-increment value captured in idx. If an exception occurs first, it
            ' is only written to Debug and CountPanel stays advanced.
            HPanels.Add(idx, newPnl)
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Builds one item panel in PnlDetail from the design-time item template controls. Each panel
    ''' gets its own one-entry context menu that opens the SKU detail view.
    ''' </summary>
    Private Sub AddRef(ByVal o As VinLpnItemsVo4SDO)
        Try
            Dim idx As Integer = Me.CountPanel
            Me.CountPanel += 1
            Dim newPnl As New Panel

            Dim Code As New Label()
            Dim Description As New Label()
            Dim Info As New Label()
            Dim Qty As New Label()
            Dim Uom As New Label()

            ' Menu Contextual
            Dim menu As New System.Windows.Forms.ContextMenu()
            Dim mitSelect As New System.Windows.Forms.MenuItem()
            mitSelect.Text = My.Resources.MobileLang.ViewDetailSkuSelectLbl
            AddHandler mitSelect.Click, AddressOf MitSelect_Click
            menu.MenuItems.Add(mitSelect)

            'Line
            Dim lbl As New Label()

            newPnl.Controls.Add(Code)
            newPnl.Controls.Add(Description)
            newPnl.Controls.Add(Info)
            newPnl.Controls.Add(Qty)
            newPnl.Controls.Add(Uom)
            newPnl.Controls.Add(lbl)

            newPnl.ContextMenu = menu

            newPnl.Dock = DockStyle.Top
            newPnl.Location = New System.Drawing.Point(0, 0)
            newPnl.Name = "ItemInfoPnl"
            newPnl.Size = Me.ItemInfoPnl.Size
            ' The item object is kept in Tag so that MitSelect_Click can recover it through the
            ' context menu's SourceControl.
            newPnl.Tag = o
            newPnl.Parent = PnlDetail

            'Code
            Code.Font = New System.Drawing.Font("Tahoma", 8, System.Drawing.FontStyle.Bold)
            Code.ForeColor = System.Drawing.Color.DarkBlue
            Code.Location = Me.ItemInfoCodeLblValue.Location
            Code.Name = "ItemInfoCodeLblValue"
            Code.Size = Me.ItemInfoCodeLblValue.Size
            Code.Text = o.MaiSku

            'Description
            Description.ForeColor = System.Drawing.Color.Black
            Description.Location = Me.LblItemDescription.Location
            Description.Name = "ItemInfoDescriptionLblValue"
            Description.Size = Me.LblItemDescription.Size
            Description.Text = o.MaiDescription

            ''Qty
            Qty.ForeColor = System.Drawing.Color.Black
            Qty.Location = Me.ItemInfoQtyLblValue.Location
            Qty.Name = "ItemInfoQtyLblValue"
            Qty.Size = Me.ItemInfoQtyLblValue.Size
            Qty.Text = o.LpiQty

            'Uom
            Uom.ForeColor = System.Drawing.Color.Black
            Uom.Location = Me.ItemInfoUomLblValue.Location
            Uom.Name = "ItemInfoUomLblValue"
            Uom.Size = Me.ItemInfoUomLblValue.Size
            Uom.Text = o.UomDescription

            lbl.Dock = DockStyle.Bottom
            lbl.Font = New Drawing.Font("Tahoma", 8, Drawing.FontStyle.Bold)
            lbl.ForeColor = System.Drawing.Color.DarkGray
            lbl.Location = Me.ItemInfoLineLbl.Location
            lbl.Name = "ItemInfoLineLbl"
            lbl.Size = Me.ItemInfoLineLbl.Size
            lbl.Text = "__________________________________"

            lbl.TextAlign = ContentAlignment.TopCenter
            HPanels.Add(idx, newPnl)
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub

    Private Sub BtnChild_Click(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    Private Sub BtnBackChild_Click(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    Private Sub CargarLPN(ByVal o As VinLpnsVo2SDO)

        Me.BtnConfirmOrder.Enabled = True
        Me.BtnSelectLocation.Visible = True
    End Sub
    ''' <summary>
    ''' Returns the form to its waiting-for-LPN state: no detail panels, confirm panel hidden,
    ''' confirm button disabled, and the range label at "0 - 0 de 0". Lpn and the paging fields keep
    ''' their values, so the refresh and paging handlers still act on the last loaded LPN.
    ''' </summary>
    Private Sub ClearForm()
        Me.PnlDetail.Controls.Clear()
        Me.PnlConfirm.Visible = False
        Me.TxtLpnCode.Text = ""
        'Paginador 
        Me.CountPanel = 0

        Me.BtnSelectLocation.Visible = False

        Me.BtnConfirmOrder.Enabled = False
        LblRangeLpn.Text = String.Format("{0} - {1} de {2}", 0, 0, 0)
        BtnInterface.Visible = False

        ' Puts the cursor back in the LPN box so the next scan goes there.
        TxtLpnCode.Focus()
    End Sub
    Private Sub BtnConfirmOrder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnConfirmOrder.Click

        ' Both an LPN and a non-zero LocationId are required; without them only a validation alert
        ' is shown.
        If Me.Lpn Is Nothing Or Me.LocationId = Nothing Then
            MessageBox.Show(My.Resources.MobileLang.PalletOrderFrmValidate, My.Resources.MobileLang.AppMsgBoxAlertTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If
        Try
            ' The default button is No (Button2), so an accidental Enter does not confirm the
            ' move.
            If MessageBox.Show(My.Resources.MobileLang.PalletOrderFrmConfirmQuestionMessage, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                ' CLng converts the Decimal location reference to the Long the service call takes.
                ' Owner, depot and user come from the shared context.
                _Definitions.ServiceMobile.ConfirmPalletTask(Me.PalletTask.TpcId, Me.LocationType, CLng(Me.LocationId), _Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, _Definitions.ctx.TscUser.UsrName)

                ' Only after the service call returns does the task count as completed; any
                ' exception skips this and leaves the operator on the form.
                MessageBox.Show(My.Resources.MobileLang.PalletOrderFrmMoveSuccessfully, My.Resources.MobileLang.AppMsgBoxAlertTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                'Return to Home 
                BackForm_Action(True)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub BtnSelectLocation_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnSelectLocation.Click
        Try
            ' The prompt puts the task's expected destination on a second line so the operator can
            ' see where the pallet should go.
            Dim frm As InputBoxLocationFrm = New InputBoxLocationFrm(My.Resources.MobileLang.AppInputTextLocationConfirmLbl & vbLf & _
            Me.PalletTask.TpcLocationdst, False, True, True)

            Dim InfoLocation As VlyLocationsVo1SDO = frm.ShowDialog()
            ' A Nothing result means the dialog produced no location, and the current selection is
            ' left unchanged.
            If Not InfoLocation Is Nothing Then
                'Validate if the task has a defined location
                If Not Me.PalletTask.TpcLocationdstId Is Nothing AndAlso (Me.PalletTask.TpcLocationdstId <> InfoLocation.LocReference _
                OrElse Me.PalletTask.TpcLocationdstType <> InfoLocation.LocType) Then
                    MessageBox.Show(My.Resources.MobileLang.PutawayFrmLocationAlertMessage, My.Resources.MobileLang.AppMsgBoxNotValidAlert, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                    Exit Sub
                Else
                    Me.LocationType = InfoLocation.LocType
                    Me.LocationId = InfoLocation.LocReference
                    Me.LblConfirmLocationDstValue.Text = InfoLocation.LocDescription
                    Me.LblConfirmLocationDstValue.ForeColor = Drawing.Color.Black
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' On Yes the task is paused rather than completed, because BackForm_Action is called with
    ''' EndTask False.
    ''' </summary>
    Private Sub MIBackForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MIBackForm.Click
        If MessageBox.Show(My.Resources.MobileLang.AppPauseTaskQuestionMessage, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            BackForm_Action()
        End If
    End Sub
    ''' <summary>
    ''' Brings the tasks form back and completes or pauses Me.Task on it. The form is disabled while
    ''' Show runs and then re-enabled. This form is not closed here.
    ''' </summary>
    Private Sub BackForm_Action(Optional ByVal EndTask As Boolean = False)
        'Show Task Form
        _Definitions._TasksFrm.Enabled = False
        _Definitions._TasksFrm.Show()
        _Definitions._TasksFrm.Enabled = True
        If EndTask Then
            _Definitions._TasksFrm.CompleteTask(Me.Task)
        Else
            _Definitions._TasksFrm.PauseTask(Me.Task)
        End If
        _Definitions._TasksFrm.BringToFront()
    End Sub
#End Region

#Region "Threading"
    Private Sub InitBW()
        Me.mBW = New BackgroundWorker()
        AddHandler Me.mBW.RunWorkerCompleted, AddressOf mBW_RunWorkerCompleted
        AddHandler Me.mBW.DoWork, AddressOf mBW_DoWork

        Me.mBW.WorkerReportsProgress = True
        Me.mBW.WorkerSupportsCancellation = True
    End Sub
    ''' <summary>
    ''' Does nothing while a fetch is already running, so repeated Enter presses or page clicks
    ''' during a load are dropped. The old panels are removed before the new fetch starts.
    ''' </summary>
    Private Sub RefreshLpnItemList(ByVal CurrentIndex As Integer, ByVal LpnCode As String, Optional ByVal Sku As String = Nothing)
        If Me.mBW.IsBusy Then Exit Sub
#If PocketPC Then
        ' The wait cursor is set only on PocketPC builds; the Finally block in
        ' mBW_RunWorkerCompleted resets it.
        Cursor.Current = Cursors.WaitCursor
#ElseIf Desktop Then
#End If
        Me.PnlDetail.Controls.Clear()
        Me.HPanels.Clear()

        Me.LpnCode = LpnCode

        ' Sku defaults to Nothing, so any call without a Sku argument, including the paging calls,
        ' drops the previous SKU filter.
        Me.SkuValue = Sku
        Me.mBW.RunWorkerAsync(CurrentIndex)
    End Sub
    ''' <summary>
    ''' Runs on the worker thread and makes three service calls one after another. Any exception is
    ''' captured by BackgroundWorker and arrives as e.Error in mBW_RunWorkerCompleted.
    ''' </summary>
    Private Sub mBW_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        Dim idx As Integer = e.Argument
        ' CurrentIndex is updated before the service calls, so it holds the requested offset even
        ' if the fetch then fails.
        Me.CurrentIndex = idx

        Me.Lpn = _Definitions.ServiceMobile.VinLpnsVo6GetList(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, Me.LpnCode)
        ' Fetches at most FetchSize items starting at offset idx.
        Me.LpnItems = _Definitions.ServiceMobile.VinLpnItemsVo4GetList(idx, FetchSize, _Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, Me.LpnCode, Me.SkuValue)
        ' The total number of matching rows, which drives the "de N" part of the range label and
        ' the next-button check.
        Me.LpnItemsCount = _Definitions.ServiceMobile.VinLpnItemsVo4RowCount(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, Me.LpnCode, Me.SkuValue)
    End Sub
    ''' <summary>
    ''' Runs on the UI thread after the fetch. An error or an LPN that does not belong to this
    ''' pallet task clears the form. An Lpn of Nothing returns with the panels left empty. Otherwise
    ''' it shows the LPN state, item panels, paging range and location prompt.
    ''' </summary>
    Private Sub mBW_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
        Try
            If e.Error IsNot Nothing Then
                MessageBox.Show(e.Error.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                Me.ClearForm()
                Exit Sub
            End If
            If Me.Lpn Is Nothing Then Return
            ' Rejects a scanned LPN that exists but is not the one this pallet task refers to.
            If Me.PalletTask.TpcLpnId <> Me.Lpn.LpnId Then
                MessageBox.Show(My.Resources.MobileLang.PalletOrderFrmLpnAlertMessage, My.Resources.MobileLang.AppMsgBoxNotValidAlert, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                Me.ClearForm()
                Exit Sub
            End If
            Cursor.Current = Cursors.WaitCursor

            Me.BtnInterface.Visible = True
            Me.BtnConfirmOrder.Enabled = True

            Me.PnlConfirm.Visible = True
            Me.BtnSelectLocation.Visible = True

            ' Interface "CI" is shown in blue, and any other value in red.
            If Me.Lpn.LpnInterface = "CI" Then
                Me.BtnInterface.BackColor = Drawing.Color.DodgerBlue
            Else
                Me.BtnInterface.BackColor = Drawing.Color.Red
            End If

            Me.BtnInterface.Text = Me.Lpn.LpnInterface

            Me.LblStatus.Text = Me.Lpn.LpsDescription
            Me.LblLocationValue.Text = Me.Lpn.LpnLocation

            ' With no item array, the range label and paging buttons keep their earlier state.
            If Me.LpnItems Is Nothing Then Return
            For Each l As VinLpnItemsVo4SDO In Me.LpnItems
                Me.AddRef(l)
            Next

            Dim lenght As Integer = Me.LpnItems.Length
            ' Example: CurrentIndex 5, 3 items returned and LpnItemsCount 8 give "6 - 8 de 8".
            ' Previous is then enabled because 5 > 0, and Next is disabled because 10 is not less
            ' than 8.
            Dim endRange As Integer = Me.CurrentIndex + Math.Min(FetchSize, lenght)
            LblRangeLpn.Text = String.Format("{0} - {1} de {2}", Me.CurrentIndex + 1, endRange, Me.LpnItemsCount)
            Me.BtnPreviousRangeLpn.Enabled = Me.CurrentIndex > 0
            Me.BtnNextRangeLpn.Enabled = (Me.CurrentIndex + FetchSize) < Me.LpnItemsCount

            'Lpn Location
            Me.PnlConfirm.Visible = True
            ' Confirmation dialog 
            MessageBox.Show(My.Resources.MobileLang.PalletOrderFrmLocationConfirmMessage, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        Catch ex As Exception
            ' The cursor is reset here and again in Finally, which also covers the early Return
            ' paths.
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            Exit Sub
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub
#End Region

#Region "Desktop WinForm - Events"
    Private Sub TxtLpnCode_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtLpnCode.KeyUp
        Try
            If e.KeyCode = Keys.Enter Then
                If TxtLpnCode.Text.Trim <> "" Then
                    ' The text is copied first because ClearForm empties TxtLpnCode.
                    Dim tmp As String = Me.TxtLpnCode.Text
                    ClearForm()
                    ' A new scan always starts at offset 0 with no SKU filter.
                    RefreshLpnItemList(0, tmp)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            Exit Sub
        End Try
    End Sub

    Private Sub BtnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRefreshLpn.Click
        If Me.Lpn Is Nothing Then
            Exit Sub
        End If
        ' RefreshLpnItemList is called without a Sku argument, so it overwrites SkuValue with
        ' Nothing; the reload of the current page is unfiltered either way.
        SkuValue = ""
        Me.RefreshLpnItemList(Me.CurrentIndex, Me.Lpn.LpnCode)
    End Sub
    Private Sub BtnPreviousRange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreviousRangeLpn.Click
        If Me.Lpn Is Nothing Then
            Exit Sub
        End If
        ' Steps back one page of 5. The button is enabled only while CurrentIndex > 0, so the
        ' offset stays at 0 or above.
        Me.RefreshLpnItemList(Me.CurrentIndex - FetchSize, Me.Lpn.LpnCode)
    End Sub
    Private Sub BtnNextRange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNextRangeLpn.Click
        If Me.Lpn Is Nothing Then
            Exit Sub
        End If
        ' Steps forward one page. The button is enabled only while more rows remain past this
        ' page.
        Me.RefreshLpnItemList(Me.CurrentIndex + FetchSize, Me.Lpn.LpnCode)
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMoreLpn.Click
        ' The button text doubles as the toggle state: "˅" is shown while the search panel is
        ' visible, and "^" while it is hidden.
        If BtnMoreLpn.Text = "˅" Then
            BtnMoreLpn.Text = "^"
            PnlNavigatorSearch.Visible = False
        Else
            BtnMoreLpn.Text = "˅"
            PnlNavigatorSearch.Visible = True
        End If
    End Sub
    Private Sub TxtListSkuSearch_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtListSku.KeyUp
        Try
            If e.KeyCode = Keys.Enter Then
                ' A SKU search needs a loaded LPN and restarts paging at offset 0 with the typed
                ' filter.
                If Me.Lpn IsNot Nothing AndAlso TxtListSku.Text.Trim <> "" Then
                    RefreshLpnItemList(0, Me.Lpn.LpnCode, Me.TxtListSku.Text)
                Else
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Opens the shared SKU detail form for the item whose panel raised the context menu. The form
    ''' is created once on first use and reused afterwards.
    ''' </summary>
    Private Sub MitSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If _Definitions._QueryViewDetailSkuFrm Is Nothing Then
                _Definitions._QueryViewDetailSkuFrm = New QueryViewDetailSkuFrm()
            End If

            ' Walks MenuItem, then its ContextMenu, then the panel that showed the menu, then that
            ' panel's Tag, which AddRef set to the item object.
            Dim mit As System.Windows.Forms.MenuItem = CType(sender, MenuItem)
            Dim context As System.Windows.Forms.ContextMenu = CType(mit.Parent, ContextMenu)
            Dim pnlTask As System.Windows.Forms.Panel = CType(context.SourceControl, Panel)
            Dim o As VinLpnItemsVo4SDO = CType(pnlTask.Tag, VinLpnItemsVo4SDO)

            _Definitions._QueryViewDetailSkuFrm.Show()
            _Definitions._QueryViewDetailSkuFrm.Refresh()

            _Definitions._QueryViewDetailSkuFrm.Initialize(o.LpnOwnerId, o.LpnDepotId, o.LpiId, o.LpnCode)


        Catch ex As Exception
            ' Failures are only written to Debug output, so the operator sees no message.
            Debug.WriteLine(ex.Message)
        End Try
    End Sub
#End Region


End Class
