' Shows the signed-in user's tasks as a paged list of five rows fetched from ServiceMobile,
' filtered by the task type chosen in CmbTaskType. The user can start, resume, pause or complete a
' task from a context menu on each row, or by typing its id after Alt+S, Alt+P or Alt+C. The
' constructor loads the task types on a BackgroundWorker and binds them to the combo when it
' finishes; Initialize then starts the refresh timer and runs the first query. Every list refresh
' goes through QueryTasks, which disposes the previous row panels, fetches the page and total
' count, builds one panel per task through AddTask and updates the range label and navigator
' buttons. Each row panel carries its task in Tag, which the menu handlers read back before
' calling StartTask, PauseTask or CompleteTask. QueryTasks and the timer share WorkerIsBusy and
' the timer's Enabled flag; the task screens opened by StartTask live in form variables, most of
' them created on first use and then reused.
Imports System.Reflection
Imports System.Threading
Imports System.Web.Services
Imports System.ComponentModel

Public Class TasksFrm

#Region "Attributes"
    ''' <summary>
    ''' Drives the periodic list refresh. Its period is set in Initialize from Interval, and
    ''' QueryTasks switches it off while it runs and back on when it ends.
    ''' </summary>
    Friend WithEvents TimerQueryTask As New System.Windows.Forms.Timer
    ''' <summary>
    ''' Rows of the page currently shown. The Alt-key handlers search only this array, so they can
    ''' only act on a task that is on the visible page.
    ''' </summary>
    Dim TaskList() As BrireRa.VmtTasksVo1SDO
    ''' <summary>
    ''' Total number of matching tasks reported by the service. Used for the "de N" part of the
    ''' range label and to decide whether a next page exists.
    ''' </summary>
    Dim TaskListCount As Integer
    ''' <summary>
    ''' Maps the row number (1, 2, ...) to its row panel, so the next QueryTasks can dispose every
    ''' panel it created.
    ''' </summary>
    Dim HPanels As New Hashtable
    ''' <summary>
    ''' Running row number for the current page. It names each row panel and is its key in HPanels,
    ''' and it restarts at 0 on every query, so Hashtable.Add never meets a duplicate key.
    ''' </summary>
    Dim CountPanel As Integer
    ''' <summary>
    ''' True while QueryTasks is running; the timer tick skips its refresh while it is set.
    ''' </summary>
    Dim WorkerIsBusy As Boolean = False
    ''' <summary>
    ''' Refresh period in seconds; Initialize multiplies it by 1000, so 60 becomes a 60000 ms timer
    ''' interval.
    ''' </summary>
    Dim Interval As Integer = 60
    Private Const FetchStart As Integer = 0
    ''' <summary>
    ''' Page size: each query asks the service for at most this many rows, and the navigator buttons
    ''' move the offset by this amount.
    ''' </summary>
    Private Const FetchSize As Integer = 5
    ''' <summary>
    ''' Zero-based offset of the first row on the current page, as last passed to QueryTasks. Every
    ''' refresh reuses it so the user stays on the same page.
    ''' </summary>
    Dim CurrentIndex As Integer
    ''' <summary>
    ''' Loads the task-type list off the UI thread when the form is constructed.
    ''' </summary>
    Dim mBW As BackgroundWorker
    ''' <summary>
    ''' Filled by mBW_DoWork and read in mBW_RunWorkerCompleted, which runs only after DoWork has
    ''' returned.
    ''' </summary>
    Dim _TaskTypes() As DalvoDex.BrireRa.TmtTaskTypesVOSDO
    ''' <summary>
    ''' Fonts shared by every row label that AddTask creates, so a rebuild does not create new Font
    ''' objects for each row.
    ''' </summary>
    Private ReadOnly RowFontBold9 As New Font("Tahoma", 9.0!, FontStyle.Bold)
    Private ReadOnly RowFontBold8 As New Font("Tahoma", 8.0!, FontStyle.Bold)
    Private ReadOnly RowFontRegular8 As New Font("Tahoma", 8.0!, FontStyle.Regular)

#End Region

#Region "Main"
    Public Sub New()


        'Llamada necesaria para el diseñador.
        InitializeComponent()

        'Agregue cualquier inicialización después de la llamada a InitializeComponent().

        SetResources()

        ' The worker must be created and have its handlers attached before RunWorkerAsync, or
        ' DoWork and RunWorkerCompleted would not be raised into this form.
        InitBW()
        mBW.RunWorkerAsync()
    End Sub


    Private Sub SetResources()

        Me.Text = My.Resources.MobileLang.AppName
        LblTitle.Text = My.Resources.MobileLang.TasksFrmTitleLbl
        MIBackForm.Text = My.Resources.MobileLang.AppBackFormBtn
        MitRefresh.Text = My.Resources.MobileLang.TasksFrmRefreshTasksLbl


    End Sub

    ''' <summary>
    ''' Prepares the form for display: shows the user, clears the sync and range labels, starts the
    ''' refresh timer and loads the first page with no type filter. Any error is only written to the
    ''' debug output.
    ''' </summary>
    Public Sub Initialize()

        Try

            LblCurrentUser.Text = ctx.TscUser.UsrName

            LblTaskSyncDate.Text = String.Empty
            ' Placeholder shown until the first query fills in the real range.
            LblRangeLpn.Text = String.Format("{0} - {1} de {2}", 0, 0, 0)

            TimerQueryTask.Interval = 1000 * Interval
            TimerQueryTask.Enabled = True

            ' Offset 0 and a Nothing type request the first page across all task types.
            QueryTasks(0, Nothing)

        Catch ex As Exception

            Debug.WriteLine(ex.Message)

        End Try

        Return

    End Sub

    ''' <summary>
    ''' Periodic refresh of the current page with the currently selected type. It is skipped while a
    ''' query is already running, because QueryTasks makes blocking service calls.
    ''' </summary>
    Private Sub TimerQueryTask_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerQueryTask.Tick

        If WorkerIsBusy = False Then

            Call QueryTasks(CurrentIndex, CmbTaskType.SelectedValue)

        End If

    End Sub

#Region "Threading"

    Private Sub InitBW()

        ' The worker reports progress and supports cancellation, but only DoWork and
        ' RunWorkerCompleted are handled.
        mBW = New BackgroundWorker()

        AddHandler mBW.RunWorkerCompleted, AddressOf mBW_RunWorkerCompleted
        AddHandler mBW.DoWork, AddressOf mBW_DoWork

        mBW.WorkerReportsProgress = True
        mBW.WorkerSupportsCancellation = True

    End Sub

    ''' <summary>
    ''' Runs on a worker thread and only fetches the task types into _TaskTypes; it touches no
    ''' controls.
    ''' </summary>
    Private Sub mBW_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)

        _TaskTypes = ServiceMobile.findTmtTaskTypesVO1

        Return

    End Sub

    ''' <summary>
    ''' Binds the fetched task types to the combo, showing TttName and returning TttCode as
    ''' SelectedValue, which QueryTasks then receives as its type filter.
    ''' </summary>
    Private Sub mBW_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)

        Try

            CmbTaskType.DisplayMember = "TttName"
            CmbTaskType.ValueMember = "TttCode"
            ' ToArray binds a copy of the array. If DoWork failed and left _TaskTypes as Nothing,
            ' this line throws and the error is shown in the message box below.
            CmbTaskType.DataSource = _TaskTypes.ToArray

        Catch ex As Exception

            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)

        Finally

            Cursor.Current = Cursors.Default

        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Runs QueryTasks for the first page with no type filter on a new background thread, which
    ''' does not keep the process alive when the application exits.
    ''' </summary>
    Private Sub ThreadQueryTasks()

        Dim thdQueryTask As New Thread(AddressOf QueryTaskThread)
        thdQueryTask.IsBackground = True
        thdQueryTask.Priority = ThreadPriority.Normal
        thdQueryTask.Start()

        Return

    End Sub

    Private Sub QueryTaskThread()

        Call QueryTasks(0, Nothing)

    End Sub

    ''' <summary>
    ''' Rebuilds the whole list for one page. The parameter CurrentIndex is the zero-based offset
    ''' and hides the field of the same name, so the field is updated through Me. TaskType is the
    ''' type code from the combo, or Nothing for all types.
    ''' </summary>
    Private Sub QueryTasks(ByVal CurrentIndex As Long, ByVal TaskType As String)
        Try

            Cursor.Current = Cursors.WaitCursor

            ' Marks the form busy and stops the timer before the blocking service calls, so a tick
            ' cannot start a second query in the middle of this one.
            WorkerIsBusy = True
            TimerQueryTask.Enabled = False


            For Each P As Panel In HPanels.Values
                Try
                    ' The menu is taken from the panel before the panel is disposed, then disposed
                    ' separately. A failure on one panel is logged and the loop goes on with the
                    ' rest.
                    Dim RowMenu As ContextMenu = P.ContextMenu
                    P.Dispose()
                    If Not RowMenu Is Nothing Then RowMenu.Dispose()
                Catch ex As Exception
                    Debug.WriteLine(ex.Message)
                End Try
            Next

            CountPanel = 0
            HPanels.Clear()

            Me.CurrentIndex = CurrentIndex

            ' Fetches at most FetchSize rows starting at CurrentIndex for the current owner, depot
            ' and user. The second call counts every matching row, for the range label and the
            ' Next button.
            TaskList = ServiceMobile.VmtTasksVo1GetList(CurrentIndex, FetchSize, ctx.TmtOwner.OwnId, ctx.TmtDepot.DptId, ctx.TscUser.UsrName, TaskType)
            TaskListCount = ServiceMobile.getVmTaskVo1RowCount(ctx.TmtOwner.OwnId, ctx.TmtDepot.DptId, ctx.TscUser.UsrName, TaskType)

            LblTaskSyncDate.Text = String.Format(My.Resources.MobileLang.TasksFrmUpdatedTasksLbl, Now)

            For Each o As BrireRa.VmtTasksVo1SDO In TaskList

                Debug.WriteLine(o.TskName)

                ' Only the task types listed below get a row. Any other type is skipped, so fewer
                ' rows than TaskList.Length can be shown.
                Select Case o.TskTaskType

                    Case _Definitions.TaskTypes.InboundTask
                        AddTask(o)


                    Case _Definitions.TaskTypes.PutawayTask
                        AddTask(o)

                    Case _Definitions.TaskTypes.PickingTask, _Definitions.TaskTypes.PickingZone
                        AddTask(o)

                    Case _Definitions.TaskTypes.OutboundTask
                        AddTask(o)

                    Case _Definitions.TaskTypes.PalletTask
                        AddTask(o)

                    Case _Definitions.TaskTypes.PackingTask
                        AddTask(o)

                    Case _Definitions.TaskTypes.InventoryTask
                        AddTask(o)

                    Case _Definitions.TaskTypes.InventoryTaskReCount
                        AddTask(o)


                    Case _Definitions.TaskTypes.ReplenishTask
                        AddTask(o)

                    Case _Definitions.TaskTypes.InventoryTaskCycleCounting
                        AddTask(o)


                    Case Else

                End Select

            Next

            ' The range uses the number of rows fetched, not the number of rows drawn. Example:
            ' offset 5, 3 rows returned, total 8 gives "6 - 8 de 8", Previous enabled (5 > 0) and
            ' Next disabled (10 < 8 is false). An empty result at offset 0 gives "1 - 0 de 0".
            Dim countLpn As Integer = TaskList.Length
            Dim CurrentRange As Integer = CurrentIndex + Math.Min(FetchSize, countLpn)

            LblRangeLpn.Text = String.Format("{0} - {1} de {2}", CurrentIndex + 1, CurrentRange, TaskListCount)

            ''Navigator Botones
            BtnPreviousRange.Enabled = (CurrentIndex > 0)
            BtnNextRange.Enabled = (CurrentIndex + FetchSize) < TaskListCount


        Catch ex As Exception

            MessageBox.Show(ex.Message)

        Finally
            ' Runs on success and failure alike, so every call to QueryTasks ends with the timer
            ' running again, including calls made after StartTask or BackForm_Action switched it
            ' off.
            Cursor.Current = Cursors.Default
            TimerQueryTask.Enabled = True
            WorkerIsBusy = False
        End Try

    End Sub


    ''' <summary>
    ''' Builds one task row as a yellow panel docked at the top of PnlTasks. It holds a header
    ''' (name, priority, state), a description area and a right-hand area (date, elapsed time,
    ''' notes), and under them a separator label. Sizes and locations are copied from the designer
    ''' template controls (PnlTask1, LblTaskName1 and the others), and all but the outer panel reuse
    ''' the template names. The outer panel's Tag holds the task for the menu handlers.
    ''' </summary>
    Private Sub AddTask(ByVal o As BrireRa.VmtTasksVo1SDO)

        Try
            Me.CountPanel += 1

            Dim ContextMenuTask As New ContextMenu
            Dim PnlTaskT As New Panel

            Dim PnlMainT1 As New Panel
            Dim PnlLateralLeftT1 As New Panel
            Dim PnlCentralT1 As New Panel
            Dim PnlLateralRight3 As New Panel
            Dim LblTaskName2 As New Label
            Dim LblTaskPriority2 As New Label
            Dim LblTaskState2 As New Label
            Dim LblTaskDescription2 As New Label
            Dim LblTaskSpacer As New Label
            Dim LblTaskDate As New Label
            Dim LblElapsedTime As New Label
            Dim LblTaskNotes As New Label
            Dim LblTaskLine2 As New Label


            'Set value this to Popup Menu
            Dim MitStart2 As New MenuItem
            Dim MitSplit1 As New MenuItem
            Dim MitPause2 As New MenuItem
            Dim MitResume2 As New MenuItem
            Dim MitSplit2 As New MenuItem
            Dim MitComplete2 As New MenuItem
            ' Layout is suspended on the list and on each new panel while properties are set, then
            ' resumed once at the end so the list is laid out a single time per row.
            Me.PnlTasks.SuspendLayout()
            PnlTaskT.SuspendLayout()
            PnlLateralRight3.SuspendLayout()
            PnlCentralT1.SuspendLayout()
            PnlMainT1.SuspendLayout()

            Me.PnlTasks.Controls.Add(PnlTaskT)
            MitStart2.Text = My.Resources.MobileLang.TasksFrmStartLbl
            AddHandler MitStart2.Click, AddressOf MitStart_Click

            MitSplit1.Text = "-"

            MitPause2.Text = My.Resources.MobileLang.TasksFrmPausetLbl
            AddHandler MitPause2.Click, AddressOf MitPause_Click

            MitResume2.Text = My.Resources.MobileLang.TasksFrmResumetLbl
            ' Resume shares the Start handler, so both go through StartTask and send
            ' TmtTasksResume to the service.
            AddHandler MitResume2.Click, AddressOf MitStart_Click

            MitSplit2.Text = "-"

            MitComplete2.Text = My.Resources.MobileLang.TasksFrmCompleteLbl
            AddHandler MitComplete2.Click, AddressOf MitComplete_Click

            ContextMenuTask.MenuItems.Add(MitStart2)
            ContextMenuTask.MenuItems.Add(MitSplit1)
            ContextMenuTask.MenuItems.Add(MitPause2)
            ContextMenuTask.MenuItems.Add(MitResume2)
            ContextMenuTask.MenuItems.Add(MitSplit2)
            ContextMenuTask.MenuItems.Add(MitComplete2)

            ' Popup enables or disables each item according to the row's task state each time the
            ' menu opens.
            AddHandler ContextMenuTask.Popup, AddressOf ContextMenuTask1_Popup


            PnlTaskT.BackColor = Color.LightYellow
            ' The same menu is attached to the row panel and its three inner panels. The handlers
            ' read the task from SourceControl.Parent.Tag, so they find it only when the menu is
            ' opened from an inner panel, whose parent is this row panel.
            PnlTaskT.ContextMenu = ContextMenuTask
            PnlTaskT.Controls.Add(PnlLateralRight3)
            PnlTaskT.Controls.Add(PnlCentralT1)
            PnlTaskT.Controls.Add(PnlMainT1)
            PnlTaskT.Controls.Add(LblTaskLine2)
            PnlTaskT.Location = New System.Drawing.Point(0, 0)
            ' Only the outer panel gets a unique name, from the row counter, for example
            ' "PnlTaskT3" for the third row.
            PnlTaskT.Name = "PnlTaskT" & CountPanel
            PnlTaskT.Size = PnlTask1.Size
            PnlTaskT.Parent = Me.PnlTasks
            PnlTaskT.Dock = DockStyle.Top
            ' The task object travels with the row in Tag; the start, pause, complete and popup
            ' handlers cast it back to VmtTasksVo1SDO.
            PnlTaskT.Tag = o

            PnlMainT1.BackColor = Color.Transparent
            PnlMainT1.ContextMenu = ContextMenuTask
            PnlMainT1.Controls.Add(LblTaskName2)
            PnlMainT1.Controls.Add(LblTaskPriority2)
            PnlMainT1.Controls.Add(LblTaskState2)
            PnlMainT1.Dock = DockStyle.Top
            PnlMainT1.Location = New System.Drawing.Point(0, 0)
            PnlMainT1.Name = "PnlTask1_1"
            PnlMainT1.Size = PnlTask1_1.Size

            PnlCentralT1.BackColor = Color.Transparent
            PnlCentralT1.ContextMenu = ContextMenuTask
            PnlCentralT1.Controls.Add(LblTaskDescription2)
            PnlCentralT1.Controls.Add(LblTaskSpacer)
            PnlCentralT1.Dock = DockStyle.Top
            PnlCentralT1.Location = PnlTask1_2.Location
            PnlCentralT1.Name = "PnlTask1_2"
            PnlCentralT1.Size = PnlTask1_2.Size


            PnlLateralRight3.BackColor = Color.Transparent
            PnlLateralRight3.ContextMenu = ContextMenuTask
            PnlLateralRight3.Controls.Add(LblTaskNotes)
            PnlLateralRight3.Controls.Add(LblElapsedTime)
            PnlLateralRight3.Controls.Add(LblTaskDate)
            PnlLateralRight3.Dock = DockStyle.Top
            PnlLateralRight3.Location = PnlTask1_3.Location
            PnlLateralRight3.Name = "PnlTask1_3"
            PnlLateralRight3.Size = PnlTask1_3.Size

            LblTaskName2.Dock = DockStyle.Fill
            LblTaskName2.Font = RowFontBold9
            LblTaskName2.Location = LblTaskName1.Location
            LblTaskName2.Name = "LblTaskName1"
            LblTaskName2.Size = LblTaskName1.Size
            LblTaskName2.Text = o.TskName

            LblTaskPriority2.Dock = DockStyle.Right
            LblTaskPriority2.ForeColor = Color.DimGray
            LblTaskPriority2.Location = LblTaskPriority1.Location
            LblTaskPriority2.Name = "LblTaskPriority1"
            LblTaskPriority2.Size = LblTaskPriority1.Size
            ' Priority is shown in brackets, so a priority of 3 shows as "(3)".
            LblTaskPriority2.Text = "(" & o.TskPriority & ")"

            LblTaskState2.Dock = DockStyle.Right
            LblTaskState2.Font = RowFontBold9
            LblTaskState2.Location = LblTaskState1.Location
            LblTaskState2.Name = "LblTaskState1"
            LblTaskState2.Size = LblTaskState1.Size
            LblTaskState2.Text = o.TskState
            LblTaskState2.TextAlign = ContentAlignment.TopRight

            LblTaskSpacer.Dock = DockStyle.Left
            LblTaskSpacer.Location = LblPnlTask2.Location
            LblTaskSpacer.Name = "LblPnlTask2"
            LblTaskSpacer.Size = LblPnlTask2.Size

            LblTaskDescription2.Dock = DockStyle.Fill
            LblTaskDescription2.Font = RowFontRegular8
            LblTaskDescription2.ForeColor = Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
            LblTaskDescription2.Location = LblTaskDescription1.Location
            LblTaskDescription2.Name = "LblTaskDescription1"
            LblTaskDescription2.Size = LblTaskDescription1.Size
            LblTaskDescription2.Text = o.TskDescription


            LblTaskDate.Dock = DockStyle.Left
            LblTaskDate.Font = RowFontRegular8
            LblTaskDate.ForeColor = Color.DimGray
            LblTaskDate.Location = LblTaskdate1.Location
            LblTaskDate.Name = "LblTaskdate1"
            LblTaskDate.Size = LblTaskdate1.Size
            ' The date label is left empty when the task has no enabled date.
            If Not o.TskEnabledDate Is Nothing Then
                LblTaskDate.Text = CStr(o.TskEnabledDate)
            End If

            LblElapsedTime.Dock = DockStyle.Left
            LblElapsedTime.Font = RowFontBold8
            LblElapsedTime.ForeColor = Color.Maroon
            LblElapsedTime.Location = LblElapsedTime1.Location
            LblElapsedTime.Name = "LblElapsedTime1"
            LblElapsedTime.Size = LblElapsedTime1.Size
            LblElapsedTime.Text = o.TskElapsedTime
            LblElapsedTime.TextAlign = ContentAlignment.TopRight

            LblTaskNotes.Dock = DockStyle.Fill
            LblTaskNotes.Font = RowFontRegular8
            LblTaskNotes.ForeColor = Color.DimGray
            LblTaskNotes.Location = LblTaskNotes1.Location
            LblTaskNotes.Name = "LblTaskNotes1"
            LblTaskNotes.Size = LblTaskNotes1.Size
            LblTaskNotes.Text = o.TskNotes
            LblTaskNotes.TextAlign = ContentAlignment.TopRight

            LblTaskLine2.Dock = DockStyle.Bottom
            LblTaskLine2.Font = RowFontBold8
            LblTaskLine2.Location = LblTaskLine.Location
            LblTaskLine2.Name = "LblTaskLine"
            LblTaskLine2.Size = LblTaskLine.Size
            LblTaskLine2.Text = "__________________________________"
            LblTaskLine2.TextAlign = ContentAlignment.TopCenter

            PnlMainT1.ResumeLayout(False)
            PnlCentralT1.ResumeLayout(False)
            PnlLateralRight3.ResumeLayout(False)
            PnlTaskT.ResumeLayout(False)
            Me.PnlTasks.ResumeLayout(True)


            ' Only a row that reaches this line is recorded for disposal by the next QueryTasks.
            Me.HPanels.Add(CountPanel, PnlTaskT)


        Catch ex As Exception

            Debug.WriteLine(ex.Message)
        End Try

    End Sub

    'clone method
    Private Shared Function Clone(Of T As Control)(ByVal controlToClone As T) As T


        Try

            Dim controlType As PropertyInfo() = GetType(T).GetProperties(BindingFlags.Public Or BindingFlags.Instance)

            ' create new instance of the control to copy to
            Dim instance As T = Activator.CreateInstance(Of T)()

            ' loop through each property, checking – is it writable?
            For Each propertyInfo As PropertyInfo In controlType
                If propertyInfo.CanWrite Then
                    'check the property name to exclude
                    If propertyInfo.Name <> "WindowTarget" Then
                        Try
                            ' get value from old control, set to new control
                            propertyInfo.SetValue(instance, propertyInfo.GetValue(controlToClone, Nothing), Nothing)
                        Catch
                        End Try
                    End If
                End If
            Next

            Return instance

        Catch ex As Exception

            MessageBox.Show(ex.InnerException.Message)

        End Try

        Return Nothing

    End Function

    ''' <summary>
    ''' Switches off the list refresh and brings the main menu form to the front. It is kept
    ''' disabled during Show and enabled again right after.
    ''' </summary>
    Private Sub BackForm_Action()

        TimerQueryTask.Enabled = False

        _MainMenuFrm.Enabled = False
        _MainMenuFrm.Show()
        _MainMenuFrm.Enabled = True
        _MainMenuFrm.BringToFront()
        System.GC.Collect()

        Return

    End Sub

    Private Sub MIBackForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MIBackForm.Click

        Call BackForm_Action()

        Return

    End Sub

    ''' <summary>
    ''' QueryTasks traps its own errors, so this handler only catches failures in evaluating its
    ''' arguments, such as converting the combo's SelectedValue to a String.
    ''' </summary>
    Private Sub MitRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MitRefresh.Click

        Try

            Call QueryTasks(CurrentIndex, CmbTaskType.SelectedValue)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Return

    End Sub

    ''' <summary>
    ''' Public entry point that reloads the current page with the selected type filter, the same as
    ''' the Refresh menu item.
    ''' </summary>
    Public Sub RefreshTasks()

        Try

            Call QueryTasks(CurrentIndex, CmbTaskType.SelectedValue)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Return

    End Sub

#End Region

    ''' <summary>
    ''' Sends TmtTasksResume for the task first, for new and paused tasks alike, then opens the
    ''' screen for its type. Each branch that opens a screen switches the refresh timer off, and the
    ''' next QueryTasks switches it back on. PackingTask, unknown types and outbound tasks whose
    ''' TskRefId is neither 1 nor 2 open nothing and leave the timer as it was.
    ''' </summary>
    Private Sub StartTask(ByVal Task As BrireRa.VmtTasksVo1SDO)

        Try

            Cursor.Current = Cursors.WaitCursor

            ServiceMobile.TmtTasksResume(Task.TskId, ctx.TscUser.UsrName)

            Select Case Task.TskTaskType

                Case _Definitions.TaskTypes.InboundTask

                    TimerQueryTask.Enabled = False

                    If _InboundOrderLpnCodeFrm Is Nothing Then
                        _InboundOrderLpnCodeFrm = New InboundOrderLpnCodeFrm
                    End If

                    _InboundOrderLpnCodeFrm.Initialize(Task, Me)
                    _InboundOrderLpnCodeFrm.Show()
                    _InboundOrderLpnCodeFrm.BringToFront()

                Case _Definitions.TaskTypes.PutawayTask

                    TimerQueryTask.Enabled = False

                    ' Unlike the other branches, a new putaway screen is created on every start
                    ' instead of reusing the existing one.
                    _PutawayTaskFrm = New PutawayTaskFrm

                    _PutawayTaskFrm.Initialize(Task, Me, Nothing)
                    _PutawayTaskFrm.Show()

                Case _Definitions.TaskTypes.PickingTask, _Definitions.TaskTypes.PickingZone

                    TimerQueryTask.Enabled = False

                    ' The picking order decides the screen: TpkPalletComplete "Y" opens the
                    ' pallet-line screen, and any other value opens the picking-line screen.
                    Dim PickingOrder As BrireRa.VobPickingTaskVo3SDO = ServiceMobile.TobPickingTasksVOCriteriaByKey(Task.TskOrderId)

                    If PickingOrder.TpkPalletComplete = "Y" Then

                        If _PalletOrderLineWcFrm Is Nothing Then
                            _PalletOrderLineWcFrm = New PalletOrderLineWcFrm()
                        End If


                        _PalletOrderLineWcFrm.Initialize(Task, PickingOrder)
                        _PalletOrderLineWcFrm.Show()
                        _PalletOrderLineWcFrm.BringToFront()

                    Else

                        If _PickingOrderFrm Is Nothing Then
                            _PickingOrderFrm = New PickingOrderLineWcFrm3()
                        End If

                        _PickingOrderFrm.Initialize(Task, PickingOrder)
                        _PickingOrderFrm.Show()
                        _PickingOrderFrm.BringToFront()

                    End If


                Case _Definitions.TaskTypes.OutboundTask

                    ' TskRefId picks one of two outbound screens: 1 for OutboundOrderFrm_Mod, 2
                    ' for OutboundOrderCxSFrm_Mod.
                    If Task.TskRefId = 1 Then


                        TimerQueryTask.Enabled = False


                        If _OutboundOrderFrm Is Nothing Then
                            _OutboundOrderFrm = New OutboundOrderFrm_Mod()
                        End If

                        _OutboundOrderFrm.Initialize(Task)
                        _OutboundOrderFrm.Show()
                        _OutboundOrderFrm.BringToFront()

                    ElseIf Task.TskRefId = 2 Then

                        TimerQueryTask.Enabled = False

                        If _OutboundOrderCxSFrm_Mod Is Nothing Then
                            _OutboundOrderCxSFrm_Mod = New OutboundOrderCxSFrm_Mod()
                        End If

                        _OutboundOrderCxSFrm_Mod.Initialize(Task)
                        _OutboundOrderCxSFrm_Mod.Show()
                        _OutboundOrderCxSFrm_Mod.BringToFront()

                    End If

                Case _Definitions.TaskTypes.PalletTask

                    TimerQueryTask.Enabled = False

                    ' The pallet task record is fetched by task id and handed to the pallet screen
                    ' together with the list row.
                    Dim PalletTaskVO As BrireRa.TobPalletTasksVOSDO = ServiceMobile.TobPalletTasksVOGetBytask(Task.TskId)

                    If _PalletOrderFrm Is Nothing Then
                        _PalletOrderFrm = New PalletOrderFrm
                    End If

                    _PalletOrderFrm.Initialize(Task, PalletTaskVO)
                    _PalletOrderFrm.Show()
                    _PalletOrderFrm.BringToFront()

                Case _Definitions.TaskTypes.PackingTask


                Case _Definitions.TaskTypes.InventoryTask

                    'Crear Formulario que crea el TinvConteoTareas, lee los ubicaciones y nos muestra el conteo de los lpns 
                    TimerQueryTask.Enabled = False


                    Try

                        If _InventoryTask4Frm Is Nothing Then
                            _InventoryTask4Frm = New InventoryTask4Frm
                        End If

                        _InventoryTask4Frm.Initialize(Task, True)

                        _InventoryTask4Frm.Show()
                        _InventoryTask4Frm.BringToFront()


                    Catch ex As Exception

                        ' Opening the inventory screen failed, so the task is paused again to undo
                        ' the resume sent above. This inner catch handles the error, so it
                        ' re-enables the timer itself.
                        TimerQueryTask.Enabled = True
                        ServiceMobile.TmtTasksPause(Task.TskId, ctx.TscUser.UsrName)

                        MessageBox.Show(ex.Message)

                    End Try

                Case _Definitions.TaskTypes.InventoryTaskReCount

                    TimerQueryTask.Enabled = False

                    If _InventoryTaskReCountFrm Is Nothing Then
                        _InventoryTaskReCountFrm = New InventoryTaskReCountFrm()
                    End If

                    _InventoryTaskReCountFrm.Initialize(Task)
                    _InventoryTaskReCountFrm.Show()
                    _InventoryTaskReCountFrm.BringToFront()

                Case _Definitions.TaskTypes.ReplenishTask

                    TimerQueryTask.Enabled = False

                    If _ReplenishTaskFrm Is Nothing Then
                        _ReplenishTaskFrm = New ReplenishTaskFrm
                    End If

                    _ReplenishTaskFrm.Initialize(Task)
                    _ReplenishTaskFrm.Show()
                    _ReplenishTaskFrm.BringToFront()

                Case _Definitions.TaskTypes.InventoryTaskCycleCounting

                    TimerQueryTask.Enabled = False

                    If _InventoryTaskCycleCountingFrm Is Nothing Then
                        _InventoryTaskCycleCountingFrm = New InventoryTaskCycleCountingFrm
                    End If

                    _InventoryTaskCycleCountingFrm.Initialize(Task)
                    _InventoryTaskCycleCountingFrm.Show()
                    _InventoryTaskCycleCountingFrm.BringToFront()

                Case Else

            End Select

        Catch ex As Exception

            Debug.WriteLine(ex.Message)

            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)

            ' The timer is turned back on because no QueryTasks follows a failed start.
            TimerQueryTask.Enabled = True

        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Sends a pause for the task, then reloads the current page whether or not the pause
    ''' succeeded, so the row shows the state the service now reports.
    ''' </summary>
    Public Sub PauseTask(ByVal Task As BrireRa.VmtTasksVo1SDO)

        Try

            Cursor.Current = Cursors.WaitCursor

            ServiceMobile.TmtTasksPause(Task.TskId, ctx.TscUser.UsrName)

        Catch ex As Exception

            Debug.WriteLine(ex.Message)
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)

        Finally

            Call QueryTasks(CurrentIndex, CmbTaskType.SelectedValue)
            Cursor.Current = Cursors.Default

        End Try

    End Sub


    ''' <summary>
    ''' Returns True when the service accepted the completion and False after showing the error. The
    ''' Finally block reloads the current page in both cases before the value is returned.
    ''' </summary>
    Public Function CompleteTask(ByVal Task As BrireRa.VmtTasksVo1SDO) As Boolean

        Try

            Cursor.Current = Cursors.WaitCursor

            ServiceMobile.TmtTasksComplete(Task.TskId, ctx.TscUser.UsrName)

            Return True

        Catch ex As Exception

            Debug.WriteLine(ex.Message)
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            Return False

        Finally
            Call QueryTasks(CurrentIndex, CmbTaskType.SelectedValue)
            Cursor.Current = Cursors.Default

        End Try

    End Function


#Region "Menu Items"

    ''' <summary>
    ''' Finds the task through the menu's source panel and its parent row panel, then starts or
    ''' resumes it. Errors, including a menu opened from a control that has no task, are only
    ''' logged.
    ''' </summary>
    Private Sub MitStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try

            Dim MySender As MenuItem = CType(sender, MenuItem)
            Dim ContextMenu As ContextMenu = CType(MySender.Parent, ContextMenu)
            Dim Panel1 As Panel = CType(ContextMenu.SourceControl, Panel)
            Dim Panel2 As Panel = CType(Panel1.Parent, Panel)

            Dim Task As BrireRa.VmtTasksVo1SDO = CType(Panel2.Tag, BrireRa.VmtTasksVo1SDO)


            StartTask(Task)

        Catch ex As Exception
            Debug.WriteLine(ex.Message)

        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Finds the task the same way as MitStart_Click and pauses it.
    ''' </summary>
    Private Sub MitPause_Click(sender As System.Object, e As System.EventArgs)

        Try

            Dim MySender As MenuItem = CType(sender, MenuItem)
            Dim ContextMenu As ContextMenu = CType(MySender.Parent, ContextMenu)
            Dim Panel1 As Panel = CType(ContextMenu.SourceControl, Panel)
            Dim Panel2 As Panel = CType(Panel1.Parent, Panel)

            Dim Task As BrireRa.VmtTasksVo1SDO = CType(Panel2.Tag, BrireRa.VmtTasksVo1SDO)

            PauseTask(Task)

        Catch ex As Exception
            Debug.WriteLine(ex.Message)

        Finally

        End Try


    End Sub


    ''' <summary>
    ''' Asks for confirmation before completing. The default button is the second one (No), so only
    ''' an explicit Yes completes the task.
    ''' </summary>
    Private Sub MitComplete_Click(sender As System.Object, e As System.EventArgs)


        Try

            Dim MySender As MenuItem = CType(sender, MenuItem)
            Dim ContextMenu As ContextMenu = CType(MySender.Parent, ContextMenu)
            Dim Panel1 As Panel = CType(ContextMenu.SourceControl, Panel)
            Dim Panel2 As Panel = CType(Panel1.Parent, Panel)

            Dim Task As BrireRa.VmtTasksVo1SDO = CType(Panel2.Tag, BrireRa.VmtTasksVo1SDO)

            Dim Result As DialogResult = MessageBox.Show(My.Resources.MobileLang.TasksFrmCompleteTaskQuestionMessage, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

            If Result = DialogResult.Yes Then
                Dim Ok As Boolean = CompleteTask(Task)
            End If


        Catch ex As Exception
            Debug.WriteLine(ex.Message)

        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Each time a row menu opens, every item is first disabled and then enabled only if the task's
    ''' state allows it: Start for Active, Pause for WorkInProgress, Resume for Paused, and Complete
    ''' for Paused or WorkInProgress. Items are matched by their text against the same resource
    ''' strings used in AddTask, so separators ("-") stay disabled. TskState must equal the resource
    ''' text exactly for an item to be enabled.
    ''' </summary>
    Private Sub ContextMenuTask1_Popup(sender As System.Object, e As System.EventArgs)


        Try

            Dim MySender As ContextMenu = CType(sender, ContextMenu)
            Dim Panel1 As Panel = CType(MySender.SourceControl, Panel)
            Dim Panel2 As Panel = CType(Panel1.Parent, Panel)

            Dim Task As BrireRa.VmtTasksVo1SDO = CType(Panel2.Tag, BrireRa.VmtTasksVo1SDO)

            For Each M As MenuItem In MySender.MenuItems

                M.Enabled = False

                Select Case M.Text

                    Case My.Resources.MobileLang.TasksFrmStartLbl

                        M.Enabled = (Task.TskState = My.Resources.MobileLang.TaskStateActive)

                    Case My.Resources.MobileLang.TasksFrmPausetLbl

                        M.Enabled = (Task.TskState = My.Resources.MobileLang.TaskStateWorkInProgress)


                    Case My.Resources.MobileLang.TasksFrmResumetLbl

                        M.Enabled = (Task.TskState = My.Resources.MobileLang.TaskStatePaused)


                    Case My.Resources.MobileLang.TasksFrmCompleteLbl

                        M.Enabled = (Task.TskState = My.Resources.MobileLang.TaskStatePaused) Or (Task.TskState = My.Resources.MobileLang.TaskStateWorkInProgress)

                    Case Else

                End Select

            Next

        Catch ex As Exception
            Debug.WriteLine(ex.Message)

        Finally

        End Try


    End Sub

#End Region

    ''' <summary>
    ''' Shows the LPN query screen, creating it on first use, and calls its Initialize after it is
    ''' shown.
    ''' </summary>
    Private Sub QueryLpn_Click(sender As System.Object, e As System.EventArgs) Handles QueryLpn.Click

        If _QueryLpnFrm Is Nothing Then
            _QueryLpnFrm = New QueryLpnFrm
        End If

        _QueryLpnFrm.Show()
        _QueryLpnFrm.BringToFront()
        _QueryLpnFrm.Refresh()
        _QueryLpnFrm.Initialize()

    End Sub

    Private Sub QueryLocation_Click(sender As System.Object, e As System.EventArgs) Handles QueryLocation.Click

    End Sub

    ''' <summary>
    ''' Shows the manual putaway screen, creating it on first use, and calls its Initialize after it
    ''' is shown.
    ''' </summary>
    Private Sub FnPutawayManual_Click(sender As System.Object, e As System.EventArgs) Handles FnPutawayManual.Click

        If _PutawayRsTaskFrm Is Nothing Then
            _PutawayRsTaskFrm = New PutawayRsTaskFrm
        End If

        _PutawayRsTaskFrm.Show()
        _PutawayRsTaskFrm.Refresh()
        _PutawayRsTaskFrm.Initialize()

    End Sub


#Region "Navigator"

    ''' <summary>
    ''' Moves forward one page. The offset is not checked here; the button is enabled only when
    ''' offset + FetchSize is below the total.
    ''' </summary>
    Private Sub BtnNextRange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNextRange.Click

        Call QueryTasks(CurrentIndex + FetchSize, CmbTaskType.SelectedValue)

    End Sub


    ''' <summary>
    ''' Moves back one page. From offset 5 this gives 0; the button is disabled at offset 0, so the
    ''' offset cannot go negative through this button.
    ''' </summary>
    Private Sub BtnPreviousRange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreviousRange.Click

        Call QueryTasks(CurrentIndex - FetchSize, CmbTaskType.SelectedValue)

    End Sub


    Private Sub BtnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRefresh.Click

        Call QueryTasks(CurrentIndex, CmbTaskType.SelectedValue)

    End Sub

    ''' <summary>
    ''' The button text holds the toggle state: "˅" hides the search panel and changes to "^", and
    ''' "^" shows it again and changes back.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMoreLpn.Click

        If BtnMoreLpn.Text = "˅" Then
            BtnMoreLpn.Text = "^"
            PnlNavigatorSearch.Visible = False
        Else
            BtnMoreLpn.Text = "˅"
            PnlNavigatorSearch.Visible = True
        End If

    End Sub

    Private Sub TxtListSkuSearch_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        QueryTasks(CurrentIndex - FetchSize, CmbTaskType.SelectedValue)

    End Sub
#End Region

    ''' <summary>
    ''' A new type filter always starts from the first page, because the old offset may be past the
    ''' end of the new filtered list.
    ''' </summary>
    Private Sub CmbTaskType_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbTaskType.SelectedValueChanged

        Call QueryTasks(0, CmbTaskType.SelectedValue)

    End Sub


    ''' <summary>
    ''' Alt+S, Alt+P and Alt+C start, pause or complete a task by typed id. Each test is e.Alt And
    ''' (e.KeyCode = key), because = binds tighter than And.
    ''' </summary>
    Private Sub TasksFrm_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp

        If (e.Alt And e.KeyCode = Keys.S) Then
            StartTaskByKey()
        End If
        If (e.Alt And e.KeyCode = Keys.P) Then
            PauseTaskByKey()
        End If
        If (e.Alt And e.KeyCode = Keys.C) Then
            CompleteTaskByKey()
        End If
    End Sub

    ''' <summary>
    ''' Asks for a task id and starts the matching task on the current page. Cancelling (Nothing)
    ''' does nothing, an id not on the page does nothing, and non-numeric input fails in CDbl and
    ''' shows the error box.
    ''' </summary>
    Private Sub StartTaskByKey()

        Try

            Dim frmTextBoxInput As InputBoxFrm = New InputBoxFrm(My.Resources.MobileLang.AppMsgBoxMessageTitle, My.Resources.MobileLang.TasksFrmStartTaskByKeyMessage, Nothing)
            Dim Result As String = frmTextBoxInput.ShowDialog()
            If Result Is Nothing Then Exit Sub

            For Each o As BrireRa.VmtTasksVo1SDO In TaskList

                Debug.WriteLine(o.TskName)
                If o.TskId = CDbl(Result) Then
                    StartTask(o)
                End If
            Next
        Catch ex As Exception

            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    ''' <summary>
    ''' Asks for a task id and pauses the matching task on the current page. PauseTask reloads
    ''' TaskList, but For Each keeps iterating the array it started with, so the loop is not
    ''' disturbed.
    ''' </summary>
    Private Sub PauseTaskByKey()
        Try

            Dim frmTextBoxInput As InputBoxFrm = New InputBoxFrm(My.Resources.MobileLang.AppMsgBoxMessageTitle, My.Resources.MobileLang.TasksFrmPauseTaskByKeyMessage, Nothing)
            Dim Result As String = frmTextBoxInput.ShowDialog()
            If Result Is Nothing Then Exit Sub

            For Each o As BrireRa.VmtTasksVo1SDO In TaskList

                Debug.WriteLine(o.TskName)
                If o.TskId = CDbl(Result) Then
                    PauseTask(o)
                End If
            Next

        Catch ex As Exception

            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try


    End Sub


    ''' <summary>
    ''' Asks for a task id and completes the matching task on the current page. Unlike the menu
    ''' item, there is no Yes/No confirmation, and the reload inside CompleteTask does not affect
    ''' the array being looped over.
    ''' </summary>
    Private Sub CompleteTaskByKey()

        Try

            Dim frmTextBoxInput As InputBoxFrm = New InputBoxFrm(My.Resources.MobileLang.AppMsgBoxMessageTitle, My.Resources.MobileLang.TasksFrmCompleteTaskByKeyMessage, Nothing)
            Dim Result As String = frmTextBoxInput.ShowDialog()
            If Result Is Nothing Then Exit Sub

            For Each o As BrireRa.VmtTasksVo1SDO In TaskList

                Debug.WriteLine(o.TskName)
                If o.TskId = CDbl(Result) Then
                    CompleteTask(o)
                End If
            Next

        Catch ex As Exception

            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try


    End Sub

End Class
