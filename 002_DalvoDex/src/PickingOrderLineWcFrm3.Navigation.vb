' Drives the pick-confirmation screen of a picking task. Save checks the optional LPN, SKU and
' location confirmations and the entered quantity, posts the pick through ServiceMobile, then
' loads the next line or ends the task. A BackgroundWorker set up in InitBW fetches the side list
' of task lines five at a time: RefreshPickingList starts the fetch, and the completion handler
' rebuilds the panel and range label on the UI thread. PreviousLine and NextLine ask the service
' which line to show and reload the form through Initialize. CurrentIndex and FetchSize tie the
' range buttons to the list window.
Imports System.ComponentModel

Partial Public Class PickingOrderLineWcFrm3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each check exits early with a warning, so nothing is posted unless every enabled
    ''' confirmation and the quantity pass. Only confirmations whose flag is set are checked.
    ''' </summary>
    Private Sub Save()

        Try

            If boolConfirmLpn Then
                ' An empty field and a wrong value get separate messages, so the user can tell
                ' which step is missing.
                If String.IsNullOrEmpty(txtLpnConfirm.Text) Then
                    MessageBox.Show("Es necesario confirmar el LPN", My.Resources.MobileLang.AppMsgBoxAlertTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                    Exit Sub
                End If
                If Not LpnValidatedFunction() Then
                    MessageBox.Show("El LPN ingresado no es correcto", My.Resources.MobileLang.AppMsgBoxAlertTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                    Exit Sub
                End If
            End If

            If boolConfirmSku Then
                If String.IsNullOrEmpty(txtSkuConfirm.Text) Then
                    MessageBox.Show("Es necesario confirmar el SKU", My.Resources.MobileLang.AppMsgBoxAlertTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                    Exit Sub
                End If
                If Not SkuValidated() Then
                    MessageBox.Show("El SKU ingresado no es correcto", My.Resources.MobileLang.AppMsgBoxAlertTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                    Exit Sub
                End If
            End If

            If boolConfirmLocation Then
                ' Location confirmation relies on the control's own LocationCode and
                ' LocationCodeValidated rather than on a form-level function.
                If String.IsNullOrEmpty(txtLocationConfirm.LocationCode) Then
                    MessageBox.Show("Es necesario confirmar la ubicación", My.Resources.MobileLang.AppMsgBoxAlertTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                    Exit Sub
                End If
                If Not txtLocationConfirm.LocationCodeValidated Then
                    MessageBox.Show("La ubicación ingresada no es correcta", My.Resources.MobileLang.AppMsgBoxAlertTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                    Exit Sub
                End If
            End If

            Dim qtySelected As Decimal = 0
            Dim tplId As Decimal = CType(PickingLine.TplId, Decimal)
            ' A null TplQtySelected counts as zero, so the first pick on a line is compared
            ' against the full TplQty.
            If PickingLine.TplQtySelected IsNot Nothing Then
                qtySelected = PickingLine.TplQtySelected
            Else
                qtySelected = 0
            End If

            If TxtQtyPack.Text = String.Empty Then
                MessageBox.Show(My.Resources.MobileLang.PickingOrderLineFrmQtyIsNullAlert, My.Resources.MobileLang.AppMsgBoxAlertTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If

            Dim qty As Decimal
            Dim factor As Decimal
            qty = 0
            Try
                qty = CType(TxtQtyPack.Text, Decimal)
                ' The selected unit-of-measure value is the factor that turns the entered pack
                ' count into base units.
                factor = CType(CmbUoms.SelectedValue, Decimal)
            Catch ex As Exception
                MessageBox.Show(My.Resources.MobileLang.PickingOrderLineFrmQtyNotValidAlert, My.Resources.MobileLang.AppMsgBoxAlertTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            End Try

            ' Example: TplQty 10, 4 already selected, 2 packs with factor 3 gives 4 + 6 = 10,
            ' which passes this check and skips the shortfall prompt. 3 packs gives 13 and is
            ' rejected.
            If qtySelected + qty * factor > PickingLine.TplQty Then
                MessageBox.Show(My.Resources.MobileLang.PickingOrderLineFrmQtyExceededAlert, My.Resources.MobileLang.AppMsgBoxAlertTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If

            ' This runs after the over-limit test, so a zero or negative entry that keeps the
            ' total under TplQty is caught here.
            If qty <= 0 Then
                MessageBox.Show(My.Resources.MobileLang.PickingOrderLineFrmQtyNotValidAlert, My.Resources.MobileLang.AppMsgBoxAlertTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If

            If qtySelected + qty * factor < PickingLine.TplQty Then
                ' The default button is No (Button2), so pressing Enter on a short pick keeps the
                ' user on the line.
                If MessageBox.Show(My.Resources.MobileLang.PickingOrderLineFrmQtyMinorAlert, My.Resources.MobileLang.AppMsgBoxAlertTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                    Exit Sub
                End If
            End If

            ' The confirmation shows the quantity in packs, formatted by GetFormatQty, not the
            ' base-unit total.
            If MessageBox.Show(String.Format(My.Resources.MobileLang.PickingOrderLineFrmQtyConfirm, GetFormatQty(qty)), My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then

                Cursor.Current = Cursors.WaitCursor

                ' serialNumbersText = "11^22^33^44" 
                Dim serialNumbersText As String = String.Empty

                ' Serial numbers are joined with "^" and no leading separator. An empty collection
                ' sends an empty string.
                For Each serialNumber As String In SerialNumbers
                    If serialNumbersText <> String.Empty Then
                        serialNumbersText &= "^"
                    End If
                    serialNumbersText = String.Concat(serialNumbersText, serialNumber)
                Next

                ' rQty is rebuilt from the same two controls, so it equals qty * factor, the
                ' base-unit quantity that is posted.
                Dim rQty As Decimal = (Convert.ToDecimal(CmbUoms.SelectedValue) * Convert.ToDecimal(TxtQtyPack.Text))

                ' If the service throws, control goes to the outer Catch, so Counter, the refresh
                ' and the navigation below do not happen.
                ServiceMobile.createPickingOrderLineWS(PickingLine.TplPickingtaskId, PickingLine.TplId, LpnId, rQty, serialNumbersText, ctx.TscUser.UsrName)

                Counter = Counter + 1

                TxtQtyPack.Enabled = True

                ' The service picks the next line for this user. A positive id loads that line.
                ' Otherwise the task's current line is reloaded, and if there is none Save returns
                ' with the screen unchanged; Finally still resets the cursor and flags.
                Dim linid As Long = ServiceMobile.nextPickingOrderLine(PickingTask.TpkId, ctx.TscUser.UsrName)

                ' The list keeps its current window. The fetch runs in the background, so the
                ' panel may refresh after the dialogs below appear.
                RefreshPickingList(CurrentIndex)

                If linid > 0 Then
                    Dim nLinee As BrireRa.VobPickingTasklinesVo2SDO
                    nLinee = ServiceMobile.VobPickingTasklinesVo2ByLine(PickingTask.TpkId, linid)
                    Initialize(Task, PickingTask, LpnId, nLinee, False)
                Else
                    Dim nLinee As BrireRa.VobPickingTasklinesVo2SDO
                    nLinee = ServiceMobile.VobPickingTasklinesVo2CurrentLine(PickingTask.TpkId)
                    If nLinee Is Nothing Then Exit Sub
                    Initialize(Task, PickingTask, LpnId, nLinee, False)

                End If

                Cursor.Current = Cursors.Default

                ' PickingLine here is the line Initialize just loaded, so TaskComplete reflects
                ' the state after this pick.
                If PickingLine.TaskComplete.Value = 1 Then
                    MessageBox.Show(My.Resources.MobileLang.PickingOrderLineFrmEndTask, My.Resources.MobileLang.AppMsgBoxMessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    ' The last line completes the task, as Confirmar does on the pallet screen.
                    If _TasksFrm.CompleteTask(Task) Then
                        Me.BackForm_Action(False)
                    End If
                    ' se aprovecha el campo TaskComplete del vista VobPickingTasklinesVo2SDO para notificar que se puede terminar con la tarea
                Else
                    ' These flags stay True only while the success message is shown. The Finally
                    ' block sets all three back to False.
                    boolLpnValidating = True
                    boolSkuValidating = True
                    txtLocationConfirm.LocationValidating = True
                    MessageBox.Show(My.Resources.MobileLang.PickingOrderLineFrmQtySuccessfully, My.Resources.MobileLang.AppMsgBoxMessageTitle, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)

                End If

            End If

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            ' Finally runs on every exit path, including each early Exit Sub, so the cursor and
            ' the validating flags are reset even when a check fails.
            Cursor.Current = Cursors.Default
            boolLpnValidating = False
            boolSkuValidating = False
            txtLocationConfirm.LocationValidating = False
        End Try


    End Sub

    ''' <summary>
    ''' Must run before RefreshPickingList, which uses mBW. The handlers are attached once here, so
    ''' calling this again would create a new worker.
    ''' </summary>
    Private Sub InitBW()
        mBW = New BackgroundWorker()
        AddHandler mBW.RunWorkerCompleted, AddressOf mBW_RunWorkerCompleted
        AddHandler mBW.ProgressChanged, AddressOf mBW_ProgressChanged
        AddHandler mBW.DoWork, AddressOf mBW_DoWork
        mBW.WorkerReportsProgress = True
        mBW.WorkerSupportsCancellation = True
    End Sub

    Private Sub cmdCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' The old rows and HPanels are cleared before the fetch so stale lines never mix with the new
    ''' page. Code is read from the search box on the UI thread because DoWork uses it.
    ''' </summary>
    Private Sub RefreshPickingList(ByVal CurrentIndex As Integer)
        ' A fetch still running keeps its list.
        If mBW.IsBusy Then Exit Sub

        Cursor.Current = Cursors.WaitCursor

        PnlDetailLines.Controls.Clear()
        HPanels.Clear()

        Me.Code = Me.TxtPickingListSearch.Text.Trim()
        mBW.RunWorkerAsync(CurrentIndex)


    End Sub

    ''' <summary>
    ''' Runs on the UI thread after DoWork. A fetch error arrives in e.Error and is rethrown so the
    ''' Catch below shows it.
    ''' </summary>
    Private Sub mBW_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
        Try
            If e.Error IsNot Nothing Then Throw e.Error
            For Each li As BrireRa.VobPickingTasklinesVo1SDO In CType(PickingTaskLines, System.Collections.Generic.IEnumerable(Of BrireRa.VobPickingTasklinesVo1SDO)).Reverse()
                AddLine(li)
            Next

            Dim rowCount As Integer = PickingLine.RowCount
            ' Example: CurrentIndex 5, 5 lines fetched, RowCount 8 gives endRange 10 and the label
            ' "6 - 8 de 8". If FetchSize is 5, next-range is disabled because 10 is not below 8.
            Dim endRange As Integer = CurrentIndex + Math.Min(5, PickingTaskLines.Count)
            LblRange.Text = String.Format("{0} - {1} de {2}", CurrentIndex + 1, Math.Min(endRange, rowCount), PickingLine.RowCount)
            BtnPreviousRange.Enabled = (CurrentIndex > 0)
            BtnNextRange.Enabled = (CurrentIndex + FetchSize < PickingLine.RowCount)

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub mBW_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs)
    End Sub

    Private Sub mBW_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs)

        ' The start index comes from RefreshPickingList. The page size is fixed at 5 here,
        ' independent of FetchSize.
        Dim startIndex As Integer = e.Argument

        ' In VB an empty string compares equal to Nothing, so a blank search box takes the
        ' unfiltered query.
        If Code = Nothing Then
            PickingTaskLines = ServiceMobile.VobPickingTasklinesVo1ByTask(PickingTask.TpkId, startIndex, 5)
        Else
            PickingTaskLines = ServiceMobile.VobPickingTasklinesVo1ByTaskCode(PickingTask.TpkId, Code, startIndex, 5)
        End If

        ' CurrentIndex moves only after the fetch succeeds. If the service throws, it keeps its
        ' old value.
        CurrentIndex = startIndex


    End Sub

    ''' <summary>
    ''' The service decides which line is previous for this user. A non-positive id or a missing
    ''' line leaves the form as it was, and errors are shown with MsgBox.
    ''' </summary>
    Private Sub PreviousLine()

        Try
            Cursor.Current = Cursors.WaitCursor
            Dim linid As Long = ServiceMobile.previousPickingOrderLine(PickingTask.TpkId, ctx.TscUser.UsrName)

            If linid > 0 Then
                Dim nLine As BrireRa.VobPickingTasklinesVo2SDO
                nLine = ServiceMobile.VobPickingTasklinesVo2ByLine(PickingTask.TpkId, linid)
                If nLine IsNot Nothing Then Initialize(Task, PickingTask, LpnId, nLine, False)
            End If

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Mirrors PreviousLine, using the service's next-line call.
    ''' </summary>
    Private Sub NextLine()

        Try
            Cursor.Current = Cursors.WaitCursor
            Dim linid As Long = ServiceMobile.nextPickingOrderLine(PickingTask.TpkId, ctx.TscUser.UsrName)

            If linid > 0 Then
                Dim nLine As BrireRa.VobPickingTasklinesVo2SDO
                nLine = ServiceMobile.VobPickingTasklinesVo2ByLine(PickingTask.TpkId, linid)
                If nLine IsNot Nothing Then Initialize(Task, PickingTask, LpnId, nLine, False)
            End If

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Sub

    Private Sub BtnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrevious.Click

        ' The button is disabled before the call so a second tap cannot start another move while
        ' the service responds.
        BtnPrevious.Enabled = False

        PreviousLine()
        ' Focus returns to the quantity field so the next pick can be typed straight away.
        TxtQtyPack.Focus()

    End Sub

    Private Sub BtnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNext.Click

        BtnNext.Enabled = False

        NextLine()
        TxtQtyPack.Focus()

    End Sub

    Private Sub BtnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRefresh.Click
        RefreshPickingList(CurrentIndex)
    End Sub

    Private Sub BtnPreviousRange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreviousRange.Click
        ' Range buttons shift the window by FetchSize. The completion handler enables this one
        ' only when CurrentIndex > 0.
        RefreshPickingList(CurrentIndex - FetchSize)
    End Sub

    Private Sub BtnNextRange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNextRange.Click
        RefreshPickingList(CurrentIndex + FetchSize)
    End Sub

End Class
