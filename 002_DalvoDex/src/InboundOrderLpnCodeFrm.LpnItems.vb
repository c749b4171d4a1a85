' Backs the inbound-order LPN form, loading one LPN's item list page by page and handling the
' form's buttons, text boxes and menu items. A background worker's DoWork fetches the LPN header,
' one page of items and the total item count into the shared fields Lpn, LpnItems and
' LpnItemsCount, and records the page start in CurrentIndex. The completion handler then runs on
' the UI thread and adds each fetched item to the display through AddRef. The paging buttons work
' out a new start index from CurrentIndex and FetchSize and pass it to RefreshLpnItemList.
Imports System
Imports System.Windows.Forms
Imports System.ComponentModel

Partial Public Class InboundOrderLpnCodeFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on the worker thread, so it only calls the service and stores results in fields. Every
    ''' query is filtered by the context's owner and depot, the current CodeLpn and SkuValue. Any
    ''' exception ends up in the completion handler's e.Error.
    ''' </summary>
    Private Sub mBW_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        Try
            Dim Index As Integer = CType(e.Argument, Integer)
            ' The start index is stored before fetching so that the paging buttons step from the
            ' page that was asked for.
            CurrentIndex = Index
            Lpn = ServiceMobile.VinLpnsVo6GetList(ctx.TmtOwner.OwnId, ctx.TmtDepot.DptId, CodeLpn)
            LpnItems = ServiceMobile.VinLpnItemsVo4GetList(CurrentIndex, FetchSize, ctx.TmtOwner.OwnId, ctx.TmtDepot.DptId, CodeLpn, SkuValue)
            LpnItemsCount = ServiceMobile.VinLpnItemsVo4RowCount(ctx.TmtOwner.OwnId, ctx.TmtDepot.DptId, CodeLpn, SkuValue)

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' A DoWork failure arrives here as e.Error and is rethrown so the catch shows it. A missing
    ''' header or item array ends the handler quietly with nothing added.
    ''' </summary>
    Private Sub mBW_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
        Dim count As Integer
        Dim More As Integer

        Try

            If e.Error IsNot Nothing Then
                Throw e.Error
            End If

            If Lpn Is Nothing Then
                Exit Sub
            End If

            If LpnItems Is Nothing Then
                Exit Sub
            End If

            ' Items are added in the order the service returned them.
            For Each LpnPtl As BrireRa.VinLpnItemsVo4SDO In LpnItems
                AddRef(LpnPtl)
            Next
            count = LpnItems.Length
            ' With CurrentIndex 10, eight fetched items give 10 + Min(5, 8) = 15, and three
            ' fetched items give 13.
            More = CurrentIndex + System.Math.Min(5, count)

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            ' The cursor is restored on every path, including the early exits.
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Pressing Enter with a non-blank LPN moves focus to the code box, and text that is only
    ''' spaces keeps focus here.
    ''' </summary>
    Private Sub TxtLpn_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtLpn.KeyUp
        Try
            If e.KeyCode = Keys.Enter Then
                If Not TxtLpn.Text.Trim = "" Then
                    TxtCodigo.Focus()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the SKU filter and reloads the same page, and does nothing when no LPN is loaded.
    ''' </summary>
    Private Sub BtnRefreshLpn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If Lpn Is Nothing Then Exit Sub
        SkuValue = ""
        RefreshLpnItemList(CurrentIndex, Lpn.LpnCode, Nothing)
    End Sub

    Private Sub BtnPreviousRangeLpn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The start is clamped at FetchStart. With FetchStart 0, FetchSize 10 and CurrentIndex 5,
        ' it goes to Max(0, -5) = 0.
        RefreshLpnItemList(Math.Max(FetchStart, CurrentIndex - FetchSize), Lpn.LpnCode, Nothing)
    End Sub

    Private Sub BtnNextRangeLpn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' With CurrentIndex 20 and FetchSize 10, the next page starts at 30.
        RefreshLpnItemList(CurrentIndex + FetchSize, Lpn.LpnCode, Nothing)
    End Sub

    Private Sub BtnMoreLpn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TxtListSkuSearch_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub BtnInterface_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If Lpn Is Nothing Then Exit Sub
            ' Opening the interface is offered only when LpnInterface is "CI". The confirmation
            ' defaults to No, and any other value shows the not-valid alert.
            If Lpn.LpnInterface = "CI" Then
                If MessageBox.Show(My.Resources.MobileLang.LpnOIAlert, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    Cursor.Current = Cursors.WaitCursor

                    ' The list is reloaded after the service call so it shows the LPN's updated
                    ' state.
                    ServiceMobile.LpnOpenInterface(Lpn.LpnId, ctx.TscUser.UsrName)

                    RefreshLpnItemList(Nothing, Lpn.LpnCode, Nothing)

                    MessageBox.Show(My.Resources.MobileLang.LpnDoItOIAlert, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.OK, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                End If
            Else
                MessageBox.Show(My.Resources.MobileLang.LpnOINotValidAlert, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.OK, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub MitSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            'get the context menu from the menu item that caused the click,
            'then get the control that initiate the context menu.

            _QueryViewDetailSkuFrm = New QueryViewDetailSkuFrm
            ' The item record is found by following the clicked MenuItem to its parent
            ' ContextMenu, then to the Panel that opened it, whose Tag holds the record. A wrong
            ' type anywhere along this chain lands in the catch.
            Dim mi As MenuItem = CType(sender, MenuItem)
            Dim cm As ContextMenu = CType(mi.Parent, ContextMenu)
            Dim ctrl As Panel = CType(cm.SourceControl, Panel)
            Dim LpnPtl As BrireRa.VinLpnItemsVo4SDO = CType(ctrl.Tag, BrireRa.VinLpnItemsVo4SDO)

            '' Mostrar Formulario Statico de detalle de Sku
            _QueryViewDetailSkuFrm.Show()

            '' Recargar contenido 
            _QueryViewDetailSkuFrm.Refresh()
            ' The detail form is loaded with the item's owner, depot, item id and LPN code.
            _QueryViewDetailSkuFrm.Initialize(LpnPtl.LpnOwnerId, LpnPtl.LpnDepotId, LpnPtl.LpiId, LpnPtl.LpnCode)


        Catch ex As Exception
            ' Failures here go to debug output and are shown to the user.
            Debug.WriteLine(ex.Message)
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Completion defaults to No, and only Yes completes the task through the tasks form
            ' and then leaves this form.
            If MessageBox.Show(My.Resources.MobileLang.TasksFrmCompleteTaskQuestionMessage, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                _TasksFrm.CompleteTask(Task)
                BackForm_Action(False)
            End If
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub


    Private Sub BtnLpnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLpnClear.Click
        Try
            ClearLpn()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Empties the LPN box and puts focus back for the next scan.
    ''' </summary>
    Private Sub ClearLpn()
        TxtLpn.Text = ""
        TxtLpn.Focus()
    End Sub

    Private Sub ClearCodigo()
        TxtCodigo.Text = ""
        TxtCodigo.Focus()
    End Sub

    Private Sub BtnCodigoClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCodigoClear.Click
        Try
            ClearCodigo()
            ' The code box is cleared first, and then the rest of the form is reset.
            ClearForm()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub MitAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MitAceptar.Click
        Try
            ' Any error from Guardar is shown with a plain "Error" title, unlike the localized
            ' title used by the other handlers.
            Guardar()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

End Class

