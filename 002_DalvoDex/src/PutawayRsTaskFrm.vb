''' <summary>
''' Lets the user look up a label through the embedded query panel, take over its putaway task, pick
''' or confirm a destination location and confirm the putaway. The panel's SearchCompleted event
''' starts the flow: the service reassigns the task, the task record is fetched and resumed, and the
''' matching putaway record is loaded. The location handlers fill RackPosition, and confirming is
''' blocked until it is set. Task, PutawayTask and RackPosition are the shared state; Initialize
''' clears them, and leaving the form pauses any task still held.
''' </summary>
Public Class PutawayRsTaskFrm
    ''' <summary>
    ''' Hosted inside PnlQueryLpn by the constructor. Its ValueMember stays 0 while no label is
    ''' selected, and every action handler exits early in that case.
    ''' </summary>
    Private WithEvents PnlConsultaLpn As New CtlQueryLpn
    ''' <summary>
    ''' Nothing means no task is held, so leaving the form pauses nothing.
    ''' </summary>
    Private Task As BrireRa.VmtTasksVo1SDO
    ''' <summary>
    ''' Loaded from Task.TskOrderId. Whether its PwtLocationId is Nothing decides which branch the
    ''' location button takes.
    ''' </summary>
    Private PutawayTask As BrireRa.TinPutawayTasksVOSDO
    ''' <summary>
    ''' Stays Nothing until a location is accepted; MitPutaway_Click refuses to confirm while it is
    ''' Nothing.
    ''' </summary>
    Private RackPosition As BrireRa.VlyLocationsVo1SDO

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Runs after InitializeComponent because it writes to designer-created controls.
        SetResources()
        Me.PnlQueryLpn.Controls.Add(PnlConsultaLpn)
        Me.PnlConsultaLpn.Dock = DockStyle.Fill

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub SetResources()
        Me.Text = My.Resources.MobileLang.AppName
        Me.LblTitle.Text = My.Resources.MobileLang.PutawayManualFrmTitleLbl
        Me.MIBackForm.Text = My.Resources.MobileLang.AppBackFormBtn
    End Sub

    ''' <summary>
    ''' Clears the three fields without pausing the held task, so a later back action sends no pause
    ''' call.
    ''' </summary>
    Public Sub Initialize()
        Me.LblCurrentUser.Text = _Definitions.ctx.TscUser.UsrName
        Me.PnlDetail.Visible = False
        Task = Nothing
        PutawayTask = Nothing
        RackPosition = Nothing
        Me.PnlConsultaLpn.Initialize()
    End Sub

    Private Sub MIBackForm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MIBackForm.Click, MenuItem1.Click
        Try
            If Task IsNot Nothing Then
                ' Close is inside the Try, so if this pause call throws, the form stays open and
                ' shows the error.
                _Definitions.ServiceMobile.TmtTasksPause(Task.TskId, _Definitions.ctx.TscUser.UsrName)
            End If
            _Definitions._PutawayRsTaskFrm = Nothing
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Also called by Initialize, so showing the form resets the panel even when Initialize was not
    ''' called first.
    ''' </summary>
    Private Sub CurrentFrm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Me.PnlConsultaLpn.Initialize()
    End Sub

    Sub SearchComplete() Handles PnlConsultaLpn.SearchCompleted
        Try
            Windows.Forms.Cursor.Current = Cursors.WaitCursor

            ' A task resumed by an earlier lookup is paused before another label is taken over.
            If Task IsNot Nothing Then
                _Definitions.ServiceMobile.TmtTasksPause(Task.TskId, _Definitions.ctx.TscUser.UsrName)
                Task = Nothing
            End If
            RackPosition = Nothing

            ' The order matters: the reassign returns the task id, the task is fetched and
            ' resumed, and only then is the putaway record read through TskOrderId. If a later
            ' call fails, Task may already hold the new record, so the back action will still
            ' pause it.
            Dim TskId As Long = _Definitions.ServiceMobile.reassignPutawayTask(Me.PnlConsultaLpn.ValueMember, _Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, _Definitions.ctx.TscUser.UsrName)
            Task = _Definitions.ServiceMobile.findVmtTasksVo1CriteriaByKey(TskId, _Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, _Definitions.ctx.TscUser.UsrName)
            _Definitions.ServiceMobile.TmtTasksResume(Task.TskId, _Definitions.ctx.TscUser.UsrName)
            PutawayTask = _Definitions.ServiceMobile.TinPutawayTasksVOGetByKey(Task.TskOrderId)

            ' TskNotes is shown as the location in red until the user accepts a location, which
            ' turns it black.
            Me.LnkLocationValue.Text = Task.TskNotes
            Me.LnkLocationValue.ForeColor = Color.Red
            Me.PnlDetail.Visible = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub BtnSelectLocation_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSelectLocation.Click
        Try
            If PnlConsultaLpn.ValueMember = 0 Then Exit Sub

            ' If the putaway has no location, any chosen location is saved to the service with
            ' type "U". If it has one and TskNotes is set, the scan must match it. Otherwise only
            ' a warning is shown.
            If PutawayTask.PwtLocationId Is Nothing Then
                Dim Query As New InputBoxLocationFrm(My.Resources.MobileLang.PutawayFormInputTextSetTaskLocationLbl, True, False, False)
                Dim RestulFrm As BrireRa.VlyLocationsVo1SDO = Query.ShowDialog()
                If RestulFrm IsNot Nothing Then
                    ' The service is updated before the local copy, so a failed call leaves
                    ' PutawayTask and RackPosition unchanged.
                    _Definitions.ServiceMobile.setPutawayTaskLocation(PutawayTask.PwtId, _Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, "U", RestulFrm.LocReference, _Definitions.ctx.TscUser.UsrName)
                    PutawayTask.PwtLocationType = "U"
                    PutawayTask.PwtLocationId = RestulFrm.LocReference
                    Me.RackPosition = RestulFrm
                    Me.LnkLocationValue.Text = RestulFrm.LocCode
                    Me.LnkLocationValue.ForeColor = Color.Black
                End If
            ElseIf Task.TskNotes IsNot Nothing Then
                Dim Query As New InputBoxLocationFrm(My.Resources.MobileLang.PutawayFormInputTextLocationLbl, True, False, False)
                Dim RestulFrm As BrireRa.VlyLocationsVo1SDO = Query.ShowDialog()
                If RestulFrm IsNot Nothing Then
                    ' For example, with PwtLocationId 120 and a scanned LocReference of 118, the
                    ' alert shows and RackPosition keeps its previous value.
                    If RestulFrm.LocReference <> PutawayTask.PwtLocationId Then
                        MessageBox.Show(My.Resources.MobileLang.PutawayFrmLocationAlertMessage, My.Resources.MobileLang.AppMsgBoxNotValidAlert, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                        Exit Sub
                    End If
                    Me.RackPosition = RestulFrm
                    Me.LnkLocationValue.Text = RestulFrm.LocCode
                    Me.LnkLocationValue.ForeColor = Color.Black
                End If
            Else
                MessageBox.Show(My.Resources.MobileLang.PutawayFrmLocationEmpty, My.Resources.MobileLang.AppMsgBoxAlertTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Tapping the link always replaces the location, even when one is already set, using the same
    ''' save sequence as the first branch of BtnSelectLocation_Click_1.
    ''' </summary>
    Private Sub LnkLocationValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LnkLocationValue.Click
        Try
            If PnlConsultaLpn.ValueMember = 0 Then Exit Sub
            Dim LocationFrm As New InputBoxLocationFrm(My.Resources.MobileLang.PutawayFormInputTextSetTaskLocationLbl, True, False, False)
            Dim RestulFrm As BrireRa.VlyLocationsVo1SDO = LocationFrm.ShowDialog()
            If RestulFrm IsNot Nothing Then
                _Definitions.ServiceMobile.setPutawayTaskLocation(PutawayTask.PwtId, _Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, "U", RestulFrm.LocReference, _Definitions.ctx.TscUser.UsrName)
                PutawayTask.PwtLocationType = "U"
                PutawayTask.PwtLocationId = RestulFrm.LocReference
                Me.RackPosition = RestulFrm
                Me.LnkLocationValue.Text = RestulFrm.LocCode
                Me.LnkLocationValue.ForeColor = Color.Black
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub MitPutaway_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MitPutaway.Click
        ' The guard runs outside the Try, and both conditions must pass before the confirmation
        ' question is asked.
        If (PnlConsultaLpn.ValueMember = 0) Or (Me.RackPosition Is Nothing) Then Exit Sub
        Try
            ' The default button is No, so an accidental Enter does not confirm.
            If MessageBox.Show(My.Resources.MobileLang.PutawayFrmConfirmQuestionMessage, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                ' Confirms by PwtId and PwtLpnId; Initialize then clears all state so the next
                ' label can be scanned.
                _Definitions.ServiceMobile.ConfirmPutawayTask(PutawayTask.PwtId, PutawayTask.PwtLpnId, _Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, _Definitions.ctx.TscUser.UsrName)
                MessageBox.Show(My.Resources.MobileLang.PutawayFrmPutawaySuccessfully, My.Resources.MobileLang.AppMsgBoxAlertTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                Me.Initialize()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Pauses Task unless EndTask is True, then closes. Task must not be Nothing when EndTask is
    ''' False.
    ''' </summary>
    Private Sub BackForm_Action(Optional ByVal EndTask As Boolean = False)
        If Not EndTask Then
            _Definitions.ServiceMobile.TmtTasksPause(Task.TskId, _Definitions.ctx.TscUser.UsrName)
        End If
        Me.Close()
    End Sub

End Class
