' Lets the user scan a licence plate (LPN) and then an item for one inventory task line, and
' returns to the inventory task form afterwards. Initialize stores the task and line id and
' empties every input. Pressing Enter in the LPN box looks the plate up in the current owner and
' depot. Pressing Enter in the item box looks the item up by owner and code, and asks the user to
' pick one when several match. Each successful lookup moves focus to the next field, and clearing
' an item also clears the quantity.
Imports DalvoDex.BrireRa

Public Class InventoryTaskLineFrm

#Region "Constructores"

    Public Sub New()
        Me.InitializeComponent()
        Me.SetResources()
    End Sub

#End Region

#Region "Properties"

    ''' <summary>
    ''' Set by Initialize; BackForm_Action reads its TskRefId when it refreshes the task form's
    ''' location.
    ''' </summary>
    Private Task As VmtTasksVo1SDO
    Private InventoryTaskLineId As Long
    ''' <summary>
    ''' Lpn and Item hold the last successful lookups; Nothing means no valid value has been found
    ''' yet, and each is reset together with its text box.
    ''' </summary>
    Private Lpn As VinLpnsVo7SDO
    Private Item As VmtItemsVo4SDO

    ''' <summary>
    ''' Initialize resets this to False, and BackForm_Action refreshes the task form's location only
    ''' when it is True.
    ''' </summary>
    Private PendingChanges As Boolean

#End Region


#Region "Form"

    ''' <summary>
    ''' The empty override stops the form's background from being painted.
    ''' </summary>
    Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
        'Do not paint background.
    End Sub

    'Carga los recursos del formulario
    Private Sub SetResources()

        Me.Text = My.Resources.MobileLang.AppName

        Me.LblTitle.Text = My.Resources.MobileLang.InventoryFrmTitleLbl

    End Sub

    ''' <summary>
    ''' Call this each time the form is opened for a line, before the user scans. It records the
    ''' task and line, resets PendingChanges and empties every field with focus on the LPN box.
    ''' </summary>
    Public Sub Initialize(ByVal Task As VmtTasksVo1SDO, ByVal InventoryTaskLineId As Long)
        Try

            LblCurrentUser.Text = ctx.TscUser.UsrName

            Me.PendingChanges = False

            Me.Task = Task
            Me.InventoryTaskLineId = InventoryTaskLineId

            Me.ClearForm()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub ClearForm()
        Me.ClearLpn()
        Me.ClearItem()
        Me.TxtLpnCode.Focus()
    End Sub

    ''' <summary>
    ''' Only the LPN is cleared; any item and quantity already entered stay.
    ''' </summary>
    Private Sub ClearLpn()
        Me.TxtLpnCode.Text = String.Empty
        Me.Lpn = Nothing
    End Sub

    ''' <summary>
    ''' The quantity is cleared along with the item because it belongs to the item that was chosen.
    ''' </summary>
    Private Sub ClearItem()
        Me.TxtItemCode.Text = String.Empty
        Me.Item = Nothing
        Me.TxtDescriptionValue.Text = String.Empty
        Me.ClearQty()
    End Sub

    Private Sub ClearQty()
        Me.TxtQty.Text = String.Empty
    End Sub

    Private Sub TxtLpnCode_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtLpnCode.KeyUp

        If e.KeyCode = Keys.Enter Then
            ' Only Enter with non-blank text starts a lookup, and the code is trimmed first, so "
            ' AB1 " is looked up as "AB1".
            If Not Me.TxtLpnCode.Text.Trim = String.Empty Then
                Me.QueryLpn(Me.TxtLpnCode.Text.Trim)
            End If
        Else

        End If

    End Sub

    Private Sub TxtItemCode_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtItemCode.KeyUp

        If e.KeyCode = Keys.Enter Then

            If Not Me.TxtItemCode.Text.Trim = String.Empty Then
                Me.QueryItem(Me.TxtItemCode.Text.Trim)
            End If

        Else

        End If

    End Sub


#End Region

#Region "Query"

    Private Sub QueryLpn(ByVal Code As String)
        Try

            Cursor.Current = Cursors.WaitCursor

            ' The lookup is scoped to the owner and depot held in ctx; the result is Nothing when
            ' no plate matches.
            Me.Lpn = ServiceMobile.VinLpnsVo7GetByCode(ctx.TmtOwner.OwnId, ctx.TmtDepot.DptId, Code)

            Cursor.Current = Cursors.Default

            ' When no plate is found, Lpn stays Nothing and focus stays on the LPN box.
            If Me.Lpn Is Nothing Then
                MessageBox.Show(My.Resources.MobileLang.TinLpnCodeNotFound, My.Resources.MobileLang.AppMsgBoxNotValidAlert, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If

            Me.TxtItemCode.Focus()

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub QueryItem(ByVal Code As String)
        Try

            Cursor.Current = Cursors.WaitCursor

            Dim Items As VmtItemsVo4SDO() = ServiceMobile.VmtItemsVo4GetList(ctx.TmtOwner.OwnId, Code)

            Cursor.Current = Cursors.Default

            ' The previous item, its description and the quantity are cleared before the result is
            ' checked, so an item lookup that fails leaves every item field empty.
            Me.ClearItem()

            ' The number of matches decides the path. With 0 a warning is shown, with 1 the item
            ' is taken directly, and with 3 the user picks one from the selection dialog.
            Select Case Items.Count
                Case = 0 : MessageBox.Show(My.Resources.MobileLang.TinItemCodeNotFound, My.Resources.MobileLang.AppMsgBoxNotValidAlert, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1) : Exit Sub
                Case = 1 : Me.Item = Items(0)
                Case Else
                    ' Each row gives a property name, a header label and a column width.
                    Dim column(,) As String = {{"MaiSku", My.Resources.MobileLang.InboundOrderFrmSkuLbl, "30"}, {"MaiDescription", My.Resources.MobileLang.InboundOrderFrmDescriptionLbl, "200"}}
                    Dim frm As New SelectItemFrm(My.Resources.MobileLang.SelectItemFrmTitleLbl, My.Resources.MobileLang.SelectItemFrmTextLbl, Items.ToArray, column, "VmtItemsVo4SDO")
                    ' The value returned by ShowDialog is taken as the chosen item, and when it is
                    ' Nothing the method stops with the fields left empty.
                    Me.Item = frm.ShowDialog
                    frm.Dispose()
                    If Me.Item Is Nothing Then Exit Sub
            End Select

            ' The typed code is replaced by the item's full SKU.
            Me.TxtItemCode.Text = Me.Item.MaiSku
            Me.TxtDescriptionValue.Text = Me.Item.MaiDescription
            Me.TxtQty.Focus()

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Sub


#End Region

#Region "Form"

#End Region

#Region "Functions"

    Private Sub BackForm_Action(ByVal IsPause As Boolean)
        Try

            If PendingChanges Then

                Cursor.Current = Cursors.WaitCursor
                ' Asks the service for the current location using the task reference and the user
                ' name, and passes it to the task form.
                Dim Location As String = ServiceMobile.currentInventoryTaskLine(Task.TskRefId, ctx.TscUser.UsrName)
                Cursor.Current = Cursors.Default
                _InventoryTaskFrm.SetTaskLocationContent(Location)

            End If

            ' The task form is shown and brought to the front; this form is neither closed nor
            ' hidden here.
            _InventoryTaskFrm.Enabled = False
            _InventoryTaskFrm.Show()
            _InventoryTaskFrm.Enabled = True
            _InventoryTaskFrm.BringToFront()

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub MitBackForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MitBackForm.Click
        Me.BackForm_Action(True)
    End Sub

    ''' <summary>
    ''' Each clear button empties its own field and puts focus back into it, so the user can scan
    ''' again straight away.
    ''' </summary>
    Private Sub BtnLpnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLpnClear.Click
        Me.ClearLpn()
        Me.TxtLpnCode.Focus()
    End Sub

    Private Sub BtnItemClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnItemClear.Click
        Me.ClearItem()
        Me.TxtItemCode.Focus()
    End Sub

    Private Sub BtnQtyClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnQtyClear.Click
        Me.ClearQty()
        Me.TxtQty.Focus()
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click

    End Sub

#End Region

End Class
