' Shows one picking line of a picking task on a handheld form and lets the operator move between
' lines or return to the task list. Initialize fills every label from the line record, hides
' optional panels that have no data, and decides which confirm fields (LPN, SKU, location) are
' shown and focused. Previous and Next buttons ask ServiceMobile for a neighbouring line id, load
' that line and call Initialize again. A BackgroundWorker fetches a page of task lines from the
' offset held in CurrentIndex. The completed handler then adds those lines to the form on the UI
' thread.
Imports System.ComponentModel

Partial Public Class PalletOrderLineWcFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Can be called many times on the same form instance. ResetCounter is True only on first
    ''' entry; navigation passes False so that Counter and the loaded list survive. A flag field is
    ''' True only when the task's value is exactly "Y".
    ''' </summary>
    Public Sub Initialize(ByRef Task As BrireRa.VmtTasksVo1SDO, ByRef PickingTask As BrireRa.VobPickingTaskVo3SDO, ByVal LpnId As String, ByVal PickingLine As BrireRa.VobPickingTasklinesVo2SDO, ByVal ResetCounter As Boolean)
        Me.txtLocationConfirm.Initialize()
        Me.txtLpnConfirm.Text = ""
        Me.txtSkuConfirm.Text = ""
        Me.txtLocationConfirm.Text = ""
        Me.LblCurrentUser.Text = ctx.TscUser.UsrName
        Me.Task = Task
        Me.PickingTask = PickingTask
        Me.PickingLine = PickingLine
        Me.boolConfirmLpn = IIf(PickingTask.TpkValidateLpn = "Y", True, False)
        Me.boolConfirmSku = IIf(PickingTask.TpkValidateSku = "Y", True, False)
        Me.boolConfirmLocation = IIf(PickingTask.TpkValidateLocation = "Y", True, False)
        Me.LpnId = LpnId
        Me.LblTitle.Text = My.Resources.MobileLang.InboundOrderLineFrmTitleLbl & " [" & Task.TskId & "]"
        If ResetCounter Then Me.Counter = 0

        Me.LblLpnValue.Text = PickingLine.LpnCode

        Me.LblLocationValue.Text = PickingLine.LpnLocation
        Me.LblSkuValue.Text = PickingLine.MaiSku
        Me.LblDescriptionValue.Text = PickingLine.MaiDescription


        ' The selected quantity defaults to 0 when the line has none yet. This keeps the remaining
        ' and pending figures well defined.
        Dim QtyQ1 As Decimal = 0
        If PickingLine.TplQtySelected IsNot Nothing Then
            QtyQ1 = PickingLine.TplQtySelected.Value
        End If

        Me.LblQtyPickedValue.Text = String.Empty

        Dim QtyOrderByPacking As String = GetFormatQty(PickingLine.TplQty.Value, PickingLine.MaiPackaging.Value)

        ' Without a secondary unit code, the ordered quantity is shown in primary units only. With
        ' one, each figure is followed by a packing breakdown from GetFormatQty.
        If PickingLine.UomScCode = Nothing Then
            Me.LblQtyOrderValue.Text = PickingLine.TplQty.Value & " " & PickingLine.UomPrDescription

            If (PickingLine.TplQtySelected IsNot Nothing) Then

                Me.LblQtyPickedValue.Text = QtyQ1 & " " + PickingLine.UomPrDescription

                ' Pending is ordered minus selected. For example, 12 ordered and 5 selected shows
                ' 7.
                Dim QtyPending = Decimal.Parse(PickingLine.TplQty.Value) - Decimal.Parse(PickingLine.TplQtySelected.Value)
                LblQtyPendigValue.Text = QtyPending & " " & PickingLine.UomPrDescription & " / " & GetFormatQty(QtyPending, PickingLine.MaiPackaging.Value) & " " & PickingLine.UomScDescription

            Else
                LblQtyPendigValue.Text = PickingLine.TplQty.Value & " " & PickingLine.UomPrDescription & " / " & QtyOrderByPacking & " " & PickingLine.UomScDescription
            End If

            ' Remaining adds back what this line already selected. For example, 8 remaining and 3
            ' selected shows 11.
            Me.LblQtyRemainingValue.Text = PickingLine.QtyRemaining.Value + QtyQ1 & " " & PickingLine.UomPrDescription
        Else

            Me.LblQtyOrderValue.Text = PickingLine.TplQty.Value & " " & PickingLine.UomPrCode & " / " & QtyOrderByPacking & " " & PickingLine.UomScCode

            If (PickingLine.TplQtySelected IsNot Nothing) Then
                Dim QtyPickedByPacking = GetFormatQty(QtyQ1, PickingLine.MaiPackaging.Value)
                Me.LblQtyPickedValue.Text = QtyQ1 & " " + PickingLine.UomPrCode & " / " & QtyPickedByPacking & " " & PickingLine.UomScCode

                Dim QtyPending = Decimal.Parse(PickingLine.TplQty.Value) - Decimal.Parse(PickingLine.TplQtySelected.Value)
                LblQtyPendigValue.Text = QtyPending & " " & PickingLine.UomPrDescription & " / " & GetFormatQty(QtyPending, PickingLine.MaiPackaging.Value) & " " & PickingLine.UomScDescription
            Else
                LblQtyPendigValue.Text = PickingLine.TplQty.Value & " " & PickingLine.UomPrDescription & " / " & QtyOrderByPacking & " " & PickingLine.UomScDescription
            End If

            Dim qtyrem = GetFormatQty(PickingLine.QtyRemaining.Value + QtyQ1, PickingLine.MaiPackaging.Value)
            Me.LblQtyRemainingValue.Text = PickingLine.QtyRemaining.Value + QtyQ1 & " " & PickingLine.UomPrCode & " / " & qtyrem & " " & PickingLine.UomScCode
        End If

        ' The pending panel is shown only while the selected quantity is below the ordered
        ' quantity. A fully picked line hides it.
        PnlQtyPending.Visible = QtyQ1 < PickingLine.TplQty


        Me.UomHandlingId = PickingLine.MaiUomPrId.Value
        Me.UomHandlingDescription = PickingLine.UomPrDescription
        Me.UomPackingId = PickingLine.MaiUomScId.Value
        Me.UomPackingDescription = PickingLine.UomScDescription
        Me.UomPackingEachValue = PickingLine.MaiPackaging
        ' Each optional attribute (lot, serial, dates, weight, extra fields) sets its label only
        ' when present and shows its panel only then. Text left over from an earlier line
        ' therefore stays hidden.
        If PickingLine.LpiLot <> Nothing Then
            Me.LblLotValue.Text = PickingLine.LpiLot
        End If
        Me.PnlLot.Visible = Not (PickingLine.LpiLot = Nothing)
        If PickingLine.LpiSerial <> Nothing Then
            Me.LblSerialValue.Text = PickingLine.LpiSerial
        End If
        Me.PnlSerial.Visible = Not (PickingLine.LpiSerial = Nothing)
        If PickingLine.LpiExpiryDate IsNot Nothing Then
            Me.LblExpiryDateValue.Text = CDate(PickingLine.LpiExpiryDate)
        End If
        Me.PnlExpiryDate.Visible = PickingLine.LpiExpiryDate IsNot Nothing
        If PickingLine.LpiCreatedDate IsNot Nothing Then
            Me.LblCreatedDateValue.Text = CDate(PickingLine.LpiCreatedDate)
        End If
        Me.PnlCreatedDate.Visible = PickingLine.LpiCreatedDate IsNot Nothing

        If PickingLine.LpiWeight IsNot Nothing Then
            Me.LblWeightValue.Text = CDec(PickingLine.LpiWeight)
        End If
        Me.PnlWieght.Visible = PickingLine.LpiWeight IsNot Nothing

        If PickingLine.LpiField1 <> Nothing Then
            Me.LblField1.Text = PickingLine.MaiField1Label
            Me.LblField1Value.Text = PickingLine.LpiField1
        End If
        Me.PnlField1.Visible = Not (PickingLine.LpiField1 = Nothing)
        If PickingLine.LpiField2 <> Nothing Then
            Me.LblField2.Text = PickingLine.MaiField2Label
            Me.LblField2Value.Text = PickingLine.LpiField2
        End If
        Me.PnlField2.Visible = Not (PickingLine.LpiField2 = Nothing)
        If PickingLine.LpiField3 <> Nothing Then
            Me.LblField3.Text = PickingLine.MaiField3Label
            Me.LblField3Value.Text = PickingLine.LpiField3
        End If
        Me.PnlField3.Visible = Not (PickingLine.LpiField3 = Nothing)
        If PickingLine.LpiField4 <> Nothing Then
            Me.LblField4.Text = PickingLine.MaiField4Label
            Me.LblField4Value.Text = PickingLine.LpiField4
        End If
        Me.PnlField4.Visible = Not (PickingLine.LpiField4 = Nothing)
        If PickingLine.LpiField5 <> Nothing Then
            Me.LblField5.Text = PickingLine.MaiField5Label
            Me.LblField5Value.Text = PickingLine.LpiField5
        End If
        Me.PnlField5.Visible = Not (PickingLine.LpiField5 = Nothing)

        ' RowNum is 1-based, so Previous is enabled from row 2 and Next up to RowCount-1. This
        ' also re-enables the button that was disabled on click.
        Me.LblCurrentLineNav.Text = PickingLine.RowNum & " " & My.Resources.MobileLang.TobPickingOfLbl & " " & PickingLine.RowCount
        Me.BtnPrevious.Enabled = PickingLine.RowNum > 1
        Me.BtnNext.Enabled = PickingLine.RowNum < PickingLine.RowCount

        Me.LblTaskQtyEa.Text = PickingLine.CurrentTaskQtyea & " / " & PickingLine.TaskQtyea
        ' TaskComplete is a fraction. For example, 0.4567 becomes 45.67 %.
        Me.LblTaskPercent.Text = Math.Round(PickingLine.TaskComplete.Value * 100, 2) & " %"
        ' The list page is reloaded from offset 0 only on first entry, not on line navigation.
        If ResetCounter Then
            RefreshPickingList(0)
        End If

        ' These checks only hide panels and never set them visible again.
        If Not Me.boolConfirmLpn Then
            Me.PnlLpnConfirm.Visible = False
        End If

        If Not Me.boolConfirmSku Then
            Me.PnlSkuConfirm.Visible = False
        End If

        If Not Me.boolConfirmLocation Then
            Me.PnlLocationConfirm.Visible = False
        End If


        ' Focus goes to the first confirm field that is required, in the order LPN, SKU, then
        ' location.
        If Me.boolConfirmLpn Then
            Me.txtLpnConfirm.Focus()
        ElseIf Me.boolConfirmSku Then
            Me.txtSkuConfirm.Focus()
        ElseIf Me.boolConfirmLocation Then
            Me.txtLocationConfirm.Focus()

        End If
    End Sub

    Private Sub MIBackForm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MIBackForm.Click
        ' No is the default button, so an accidental Enter does not pause the task.
        If (MessageBox.Show(My.Resources.MobileLang.AppPauseTaskQuestionMessage, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes) Then
            BackForm_Action(True)
        End If
    End Sub
    ''' <summary>
    ''' Brings the tasks form back in front of this one. When IsPause is True, the current task is
    ''' also paused through that form.
    ''' </summary>
    Private Sub BackForm_Action(ByVal IsPause As Boolean)
        _TasksFrm.Enabled = False
        _TasksFrm.Show()
        _TasksFrm.Enabled = True
        If IsPause Then
            _TasksFrm.PauseTask(Me.Task)
        End If
        _TasksFrm.BringToFront()
    End Sub

    Private Sub Save()

    End Sub

    ''' <summary>
    ''' Must run before RefreshPickingList, which calls RunWorkerAsync on mBW. Progress and
    ''' cancellation are enabled on the worker.
    ''' </summary>
    Private Sub InitBW()
        mBW = New BackgroundWorker()
        AddHandler mBW.RunWorkerCompleted, New RunWorkerCompletedEventHandler(AddressOf Me.mBW_RunWorkerCompleted)
        AddHandler mBW.ProgressChanged, New ProgressChangedEventHandler(AddressOf Me.mBW_ProgressChanged)
        AddHandler mBW.DoWork, New DoWorkEventHandler(AddressOf Me.mBW_DoWork)
        mBW.WorkerReportsProgress = True ' is able to report progress update 
        mBW.WorkerSupportsCancellation = True ' support asynchronous cancel 
    End Sub

    Private Sub cmdCalc_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' The wait cursor is restored by the completed handler. RunWorkerAsync raises
    ''' InvalidOperationException if the worker is still busy from an earlier refresh.
    ''' </summary>
    Private Sub RefreshPickingList(ByVal CurrentIndex As Integer)
        Cursor.Current = Cursors.WaitCursor
        HPanels.Clear()
        mBW.RunWorkerAsync(CurrentIndex)


    End Sub

    ''' <summary>
    ''' Runs on the UI thread after mBW_DoWork. An exception from the fetch is rethrown here so that
    ''' the catch block shows it to the user.
    ''' </summary>
    Private Sub mBW_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
        Try
            If e.Error IsNot Nothing Then
                Throw e.Error
            End If
            ' Lines are added in reverse of the order the service returned them.
            For Each itm In Me.PickingTaskLines.Reverse()
                Me.AddLine(itm)
            Next
            Dim TaskRecords As Integer = Convert.ToInt32(CDec(Me.PickingLine.RowCount))
            Dim FinalIndex As Integer = CurrentIndex + Math.Min(5, PickingTaskLines.Count)
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub mBW_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs)

    End Sub

    ''' <summary>
    ''' Runs on the worker thread and only stores results in fields. The UI is updated in
    ''' mBW_RunWorkerCompleted.
    ''' </summary>
    Private Sub mBW_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        ' The list is fetched in pages of FetchSize starting at this offset. It is filtered by Code when
        ' one is set.
        Dim CurrentIndex As Integer = e.Argument
        If Me.Code = Nothing Then
            Me.PickingTaskLines = ServiceMobile.VobPickingTasklinesVo1ByTask(Me.PickingTask.TpkId, CurrentIndex, FetchSize)
        Else
            Me.PickingTaskLines = ServiceMobile.VobPickingTasklinesVo1ByTaskCode(Me.PickingTask.TpkId, Me.Code, CurrentIndex, FetchSize)
        End If
        ' CurrentIndex is set only after the fetch returns. A failed fetch leaves the previous
        ' offset in place.
        Me.CurrentIndex = CurrentIndex
    End Sub
    ''' <summary>
    ''' The service picks the previous line for this task and user. A non-positive id means there is
    ''' none, and the form is left as is.
    ''' </summary>
    Private Sub PreviousLine()
        Try
            Cursor.Current = Cursors.WaitCursor
            Dim lineId = ServiceMobile.previousPickingOrderLine(Me.PickingTask.TpkId, ctx.TscUser.UsrName)
            If (lineId > 0) Then
                Dim currenttask = ServiceMobile.VobPickingTasklinesVo2ByLine(Me.PickingTask.TpkId, lineId)
                If (currenttask IsNot Nothing) Then
                    ' ResetCounter is False, so Counter and the loaded list page are kept.
                    Me.Initialize(Task, PickingTask, LpnId, currenttask, False)
                End If
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors PreviousLine but asks the service for the next line id.
    ''' </summary>
    Private Sub NextLine()
        Try
            Cursor.Current = Cursors.WaitCursor
            Dim lineId = ServiceMobile.nextPickingOrderLine(Me.PickingTask.TpkId, ctx.TscUser.UsrName)
            If (lineId > 0) Then
                Dim currenttask = ServiceMobile.VobPickingTasklinesVo2ByLine(Me.PickingTask.TpkId, lineId)
                If (currenttask IsNot Nothing) Then
                    Me.Initialize(Task, PickingTask, LpnId, currenttask, False)
                End If
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub BtnPrevious_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPrevious.Click
        ' The button is disabled at once so a double tap cannot start two requests. Initialize
        ' enables it again from the new RowNum. If no line is loaded, it stays disabled.
        Me.BtnPrevious.Enabled = False
        Me.PreviousLine()
    End Sub
    Private Sub BtnNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnNext.Click
        Me.BtnNext.Enabled = False
        Me.NextLine()

    End Sub
    ''' <summary>
    ''' Reloads the same page from the stored offset.
    ''' </summary>
    Private Sub BtnRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        RefreshPickingList(Me.CurrentIndex)
    End Sub
    Private Sub BtnPreviousRange_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Moves back one page. For example, with CurrentIndex 20 and FetchSize 10, the fetch
        ' starts at 10.
        RefreshPickingList(Me.CurrentIndex - FetchSize)
    End Sub

    Private Sub BtnNextRange_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Moves forward one page. For example, with CurrentIndex 20 and FetchSize 10, the fetch
        ' starts at 30.
        RefreshPickingList(Me.CurrentIndex + FetchSize)
    End Sub

End Class
