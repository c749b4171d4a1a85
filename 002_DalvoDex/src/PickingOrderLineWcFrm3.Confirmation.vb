' Handles the confirmation side of the picking-line form: it builds one panel per task line in the
' detail list, lets the operator choose a line from that list, and runs the LPN, location and SKU
' checks that come before the quantity field. Pressing Enter in a confirmation box validates it
' and moves focus to the next required step, which is location, then SKU, then quantity, as set by
' boolConfirmLocation and boolConfirmSku. The LostFocus handlers validate again unless the
' matching boolLpnValidating or boolSkuValidating flag is set. Choosing a line or swapping an item
' calls ServiceMobile and reloads the form through Initialize with the line it returns.
Imports DalvoDex.BrireRa
Imports DalvoDex.Generales

Partial Public Class PickingOrderLineWcFrm3
    Inherits System.Windows.Forms.Form



#Region "Private Methods"

    ''' <summary>
    ''' Builds the panel for one task line by copying the layout of the template controls (PnlLine1
    ''' and its children): each new control takes the Location, Size and Name of its template. Names
    ''' are therefore reused, not unique, so code must find these panels through HPanels or the Tag,
    ''' not by Name. The line object is stored in the outer panel's Tag, which MISelectLine_Click
    ''' reads back.
    ''' </summary>
    Private Sub AddLine(ByVal o As VobPickingTasklinesVo1SDO)
        Try
            ' The count before the increment becomes this panel's key in HPanels, so keys run 0,
            ' 1, 2… as long as CountPanel is not reset between calls.
            Dim CP As Integer = Me.CountPanel  'guardo el contador de paneles
            Me.CountPanel = Me.CountPanel + 1  'incremento el numero de paneles

            Dim Pnl_Panel As New Panel
            Dim Pnl_ObjectDescription As New Panel
            Dim Lbl_ObjectDescription As New Label
            Dim Pnl_ObjectLocation As New Panel
            Dim Lbl_ObjectLocation As New Label
            Dim Lbl_ObjectLpn As New Label
            Dim Lbl_PnlTask2 As New Label
            Dim Pnl_ETL As New Panel
            Dim Lbl_ItemSku As New Label
            Dim Lbl_ItemCant As New Label
            Dim Lbl_ItemUmb As New Label
            Dim Lbl_TaskLine As New Label

            ' Layout stays suspended on all four panels and the form while properties are set, so
            ' docking is worked out once at ResumeLayout and not after every assignment.
            Pnl_Panel.SuspendLayout()
            Pnl_ObjectDescription.SuspendLayout()
            Pnl_ObjectLocation.SuspendLayout()
            Pnl_ETL.SuspendLayout()
            Me.SuspendLayout()

            Pnl_Panel.BackColor = System.Drawing.Color.GhostWhite
            ' The same context menu goes on the outer panel and on each of the three inner panels,
            ' so a tap anywhere on the line can open it; MISelectLine_Click relies on that.
            Pnl_Panel.ContextMenu = Me.ContextMenu1
            Pnl_Panel.Controls.Add(Pnl_ObjectDescription)
            Pnl_Panel.Controls.Add(Pnl_ObjectLocation)
            Pnl_Panel.Controls.Add(Pnl_ETL)
            Pnl_Panel.Controls.Add(Lbl_TaskLine)
            Pnl_Panel.Dock = System.Windows.Forms.DockStyle.Top
            Pnl_Panel.Location = Me.PnlLine1.Location
            Pnl_Panel.Name = "PnlLine1"
            Pnl_Panel.Size = Me.PnlLine1.Size
            Pnl_Panel.Tag = o
            Pnl_Panel.Visible = True

            Pnl_ObjectDescription.BackColor = System.Drawing.Color.Transparent
            Pnl_ObjectDescription.ContextMenu = Me.ContextMenu1
            Pnl_ObjectDescription.Controls.Add(Lbl_ObjectDescription)
            Pnl_ObjectDescription.Dock = System.Windows.Forms.DockStyle.Top
            Pnl_ObjectDescription.Location = Me.PnlLine1_3.Location
            Pnl_ObjectDescription.Name = "PnlLine1_3"
            Pnl_ObjectDescription.Size = Me.PnlLine1_3.Size

            Lbl_ObjectDescription.Dock = System.Windows.Forms.DockStyle.Fill
            Lbl_ObjectDescription.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
            Lbl_ObjectDescription.ForeColor = System.Drawing.Color.DimGray
            Lbl_ObjectDescription.Location = Me.LblLineDescription1.Location
            Lbl_ObjectDescription.Name = "LblLineDescription1"
            Lbl_ObjectDescription.Size = Me.LblLineDescription1.Size
            Lbl_ObjectDescription.Text = o.MaiDescription

            Pnl_ObjectLocation.BackColor = System.Drawing.Color.Transparent
            Pnl_ObjectLocation.ContextMenu = Me.ContextMenu1
            Pnl_ObjectLocation.Controls.Add(Lbl_ObjectLocation)
            Pnl_ObjectLocation.Controls.Add(Lbl_ObjectLpn)
            Pnl_ObjectLocation.Controls.Add(Lbl_PnlTask2)
            Pnl_ObjectLocation.Dock = System.Windows.Forms.DockStyle.Top
            Pnl_ObjectLocation.Location = Me.PnlLine1_2.Location
            Pnl_ObjectLocation.Name = "PnlLine1_2"
            Pnl_ObjectLocation.Size = Me.PnlLine1_2.Size

            Lbl_ObjectLocation.Dock = System.Windows.Forms.DockStyle.Fill
            Lbl_ObjectLocation.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
            Lbl_ObjectLocation.ForeColor = System.Drawing.Color.DimGray
            Lbl_ObjectLocation.Location = Me.LblLineLocation1.Location
            Lbl_ObjectLocation.Name = "LblLineLocation1"
            Lbl_ObjectLocation.Size = Me.LblLineLocation1.Size
            Lbl_ObjectLocation.Text = o.TplLocation

            Lbl_ObjectLpn.Dock = System.Windows.Forms.DockStyle.Left
            Lbl_ObjectLpn.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
            ' TplQtySelected and TplQty are nullable, and both must have a value for the
            ' comparison. The LPN shows blue only when the picked quantity equals the required
            ' quantity. It is red when either is Nothing or the two differ, e.g. 3 of 5.
            If (Not o.TplQtySelected Is Nothing AndAlso Not o.TplQty Is Nothing AndAlso o.TplQtySelected = o.TplQty) Then
                Lbl_ObjectLpn.ForeColor = Color.Blue
            Else
                Lbl_ObjectLpn.ForeColor = System.Drawing.Color.Red
            End If
            Lbl_ObjectLpn.Location = Me.LblLineLpn1.Location
            Lbl_ObjectLpn.Name = "LblLineLpn1"
            Lbl_ObjectLpn.Size = Me.LblLineLpn1.Size
            Lbl_ObjectLpn.Text = o.LpnCode

            Lbl_PnlTask2.Dock = System.Windows.Forms.DockStyle.Left
            Lbl_PnlTask2.Location = Me.LblPnlTask2.Location
            Lbl_PnlTask2.Name = "LblPnlTask2"
            Lbl_PnlTask2.Size = Me.LblPnlTask2.Size

            Pnl_ETL.BackColor = System.Drawing.Color.Transparent
            Pnl_ETL.ContextMenu = Me.ContextMenu1
            Pnl_ETL.Controls.Add(Lbl_ItemSku)
            Pnl_ETL.Controls.Add(Lbl_ItemCant)
            Pnl_ETL.Controls.Add(Lbl_ItemUmb)
            Pnl_ETL.Dock = System.Windows.Forms.DockStyle.Top
            Pnl_ETL.Location = Me.PnlLine1_1.Location
            Pnl_ETL.Name = "PnlLine1_1"
            Pnl_ETL.Size = Me.PnlLine1_1.Size

            Lbl_ItemSku.Dock = System.Windows.Forms.DockStyle.Fill
            Lbl_ItemSku.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
            Lbl_ItemSku.Location = Me.LblLineSku1.Location
            Lbl_ItemSku.Name = "LblLineSku1"
            Lbl_ItemSku.Size = Me.LblLineSku1.Size
            Lbl_ItemSku.Text = o.MaiSku

            Lbl_ItemCant.Dock = System.Windows.Forms.DockStyle.Right
            Lbl_ItemCant.ForeColor = System.Drawing.Color.DimGray
            Lbl_ItemCant.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
            Lbl_ItemCant.Location = Me.LblLineField11.Location
            Lbl_ItemCant.Name = "LblLineField11"
            Lbl_ItemCant.Size = Me.LblLineField11.Size
            Lbl_ItemCant.TextAlign = Me.LblLineField11.TextAlign
            ' The label reads "picked/required", e.g. "3/5". When nothing has been picked yet
            ' (TplQtySelected is Nothing), it reads "0/5".
            If (Not o.TplQtySelected Is Nothing) Then
                Lbl_ItemCant.Text = o.TplQtySelected.Value.ToString() + "/" + o.TplQty.ToString()
            Else
                Lbl_ItemCant.Text = "0/" + o.TplQty.ToString()
            End If


            Lbl_ItemUmb.Dock = System.Windows.Forms.DockStyle.Right
            Lbl_ItemUmb.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
            Lbl_ItemUmb.Location = Me.LblLineNumber1.Location
            Lbl_ItemUmb.Name = "LblLineNumber1"
            Lbl_ItemUmb.Size = Me.LblLineNumber1.Size
            ' Despite the control's name, this label shows the line's TplSequence in parentheses,
            ' e.g. "(4)".
            Lbl_ItemUmb.Text = "(" & o.TplSequence & ")"
            Lbl_ItemUmb.TextAlign = System.Drawing.ContentAlignment.TopRight

            Lbl_TaskLine.Dock = System.Windows.Forms.DockStyle.Bottom
            Lbl_TaskLine.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
            Lbl_TaskLine.Location = Me.LblTaskLine.Location
            Lbl_TaskLine.Name = "LblTaskLine"
            Lbl_TaskLine.Size = Me.LblTaskLine.Size
            Lbl_TaskLine.Text = "__________________________________"
            Lbl_TaskLine.TextAlign = System.Drawing.ContentAlignment.TopCenter

            ' The panel is added to the list before layout resumes, so it is laid out inside
            ' PnlDetailLines with its final docking.
            Me.PnlDetailLines.Controls.Add(Pnl_Panel)


            Pnl_Panel.ResumeLayout(False)
            Pnl_ObjectDescription.ResumeLayout(False)
            Pnl_ObjectLocation.ResumeLayout(False)
            Pnl_ETL.ResumeLayout(False)
            Me.ResumeLayout(False)

            ' HPanels keeps the created panels under their CountPanel keys so they can be removed
            ' later. An exception anywhere in this method is only written to the debug output, and
            ' the caller gets no error.
            Me.HPanels.Add(CP, Pnl_Panel) 'guardo el panel en el hashtable para despues borrarlos
        Catch ex As Exception
            System.Diagnostics.Debug.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs a picking-list search when Enter is pressed; an empty box only clears the text.
    ''' </summary>
    Private Sub TxtPickingListSearch_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtPickingListSearch.KeyUp
        Try
            If e.KeyCode = Keys.Enter Then
                If Me.TxtPickingListSearch.Text <> String.Empty Then
                    Me.RefreshPickingList(0)
                End If
                ' The box is cleared only after RefreshPickingList(0) has returned, so the entered
                ' text is still there while the list refreshes.
                Me.TxtPickingListSearch.Text = String.Empty
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Makes the line chosen from the context menu the current line: the server is told which line
    ''' was selected, then the form is reloaded with that line's full data.
    ''' </summary>
    Private Sub MISelectLine_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MISelectLine.Click
        Try
            Dim Mi As MenuItem = sender
            Dim Cmenu As ContextMenu = Mi.Parent
            Dim LblObj As Panel = Cmenu.SourceControl
            ' The context menu is attached to the outer line panel and its three inner panels.
            ' The source may be the outer panel itself, which carries the line in Tag, or an inner
            ' panel, whose Parent is that outer panel.
            Dim PnlObj As Panel = LblObj.Parent
            If TypeOf LblObj.Tag Is VobPickingTasklinesVo1SDO Then PnlObj = LblObj
            Dim TaskLine As VobPickingTasklinesVo1SDO = PnlObj.Tag

            Debug.WriteLine(TaskLine.MaiSku)

            ' The server call comes before the fetch so that the line data read back reflects the
            ' selection just made.
            Call ServiceMobile.setPickingOrderLine(Me.PickingTask.TpkId, TaskLine.TplId, ctx.TscUser.UsrName)
            'Traemos datos de la QUERY NATIVA para refrescar el LINE 
            Dim vobPickingTaskLine2 As VobPickingTasklinesVo2SDO = ServiceMobile.VobPickingTasklinesVo2ByLine(Me.PickingTask.TpkId, TaskLine.TplId)
            ' If the service returns no line, the form keeps its current line and tab.
            If vobPickingTaskLine2 IsNot Nothing Then
                Me.Initialize(Me.Task, Me.PickingTask, "", vobPickingTaskLine2, False)
                ' Switching to tab 0 raises SelectedIndexChanged, which puts focus in the quantity
                ' box, but only if the index actually changes.
                Me.TabControl1.SelectedIndex = 0
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Tab 0 holds the line being picked and tab 1 the picking list, so focus goes to the quantity
    ''' box or to the list's search box.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        Select Case Me.TabControl1.SelectedIndex
            Case 0
                Me.TxtQtyPack.Focus()
            Case 1
                Me.TxtPickingListSearch.Focus()
        End Select
    End Sub

    Private Sub MitLpnChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MitLpnChange.Click

        Try
            Dim Inputfrm As New InputBoxFrm(My.Resources.MobileLang.QueryLpnFrmTitleLbl, My.Resources.MobileLang.PickingOrderLineFrmChangeLpn, String.Empty)
            Dim NewLpn As String = Inputfrm.ShowDialog()
            If NewLpn Is Nothing Then Return
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    ''' <summary>
    ''' Splits a quantity into whole packing units plus leftover handling units, each on its own
    ''' line of text. Example: Cantidad 25 with UomPackingEachValue 12 gives Floor(25/12)=2 and 25
    ''' Mod 12=1, so the result is vbLf &amp; "2 &lt;packing&gt;" &amp; vbLf &amp; "1
    ''' &lt;handling&gt;".
    ''' </summary>
    Private Function GetFormatQty(ByVal Cantidad As Decimal)
        Dim CantPacking, CantHandling As Decimal
        Dim Cant As String = String.Empty
        ' A zero conversion factor would make the division fail. In that case the whole amount is
        ' shown as packing units, and CantHandling keeps its default of 0.
        If Me.UomPackingEachValue = 0 Then
            CantPacking = Cantidad
        Else
            CantPacking = Math.Floor(Cantidad / Me.UomPackingEachValue)
            CantHandling = Cantidad Mod Me.UomPackingEachValue
        End If
        Cant = vbLf & CantPacking & " " & Me.UomPackingDescription.Trim
        ' The handling line is added only when there is a remainder: 24 with a factor of 12 yields
        ' just "2 <packing>". The Trim is applied to the packing description only.
        If CantHandling > 0 Then Cant &= vbLf & CantHandling & " " & Me.UomHandlingDescription
        Return Cant
    End Function

    ''' <summary>
    ''' Enter in the LPN box validates the scanned code and, if it passes, moves to the next
    ''' confirmation step: location first, then SKU, then quantity, according to the boolConfirm
    ''' flags.
    ''' </summary>
    Private Sub txtLpnConfirm_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLpnConfirm.KeyPress
        Try
            Dim Valid As Boolean = False
            ' Set for the whole handler so that the LostFocus raised by the Focus calls below does
            ' not validate a second time and show a second message.
            Me.boolLpnValidating = True
            If e.KeyChar = Chr(13) Then
                'CODIGO DE LPN RECIBIDO
                If LpnValidatedFunction() Then
                    'LPN VALIDADO Y CORRECTO
                    If Me.boolConfirmLocation Then
                        Me.txtLocationConfirm.Focus()
                    ElseIf Me.boolConfirmSku Then
                        Me.txtSkuConfirm.Focus()
                    Else
                        Me.TxtQtyPack.Focus()
                    End If
                Else
                    MessageBox.Show(My.Resources.MobileLang.TinItemLPNCodeNotFound, My.Resources.MobileLang.AppMsgBoxNotValidAlert, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                    ' Marking the key as handled keeps the rejected Enter from being processed
                    ' further by the box.
                    e.Handled = True
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            ' Cleared in Finally so that a later LostFocus validates again even if this handler
            ' threw.
            Me.boolLpnValidating = False
        End Try
    End Sub

    ''' <summary>
    ''' An LPN passes when the box is empty, when it equals the LPN shown in LblLpnValue, or when it
    ''' is numeric and equals PickingLine.LpiId. Example: label "L-7", typed "123", LpiId 123 gives
    ''' True; typed "X1" gives False.
    ''' </summary>
    Private Function LpnValidatedFunction() As Boolean
        Dim Ret As Boolean = False
        Try
            If Not String.IsNullOrEmpty(Me.txtLpnConfirm.Text) Then
                If Me.txtLpnConfirm.Text <> Me.LblLpnValue.Text Then
                    ' AndAlso makes sure CLng runs only on numeric text. A numeric string too
                    ' large for Long still makes CLng throw, and the exception goes back to the
                    ' calling handler's message box.
                    If IsNumeric(txtLpnConfirm.Text) AndAlso PickingLine.LpiId = CLng(txtLpnConfirm.Text) Then Ret = True
                Else
                    Ret = True
                End If
            Else
                Ret = True
            End If
            Return Ret
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Private Sub txtLpnConfirm_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLpnConfirm.LostFocus
        Try
            ' Skipped while the KeyPress handler is validating, because that handler has already
            ' shown its own result.
            If Not Me.boolLpnValidating Then
                If Not LpnValidatedFunction() Then
                    MessageBox.Show(My.Resources.MobileLang.TinItemLPNCodeNotFound, My.Resources.MobileLang.AppMsgBoxNotValidAlert, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                    ' Focus returns to the LPN box, so the operator cannot leave it while it holds
                    ' a code that does not match.
                    Me.txtLpnConfirm.Focus()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Enter in the SKU box validates a non-empty code through SkuValidated, which shows its own
    ''' warning. An empty box counts as skipping the SKU check and moves straight to quantity.
    ''' </summary>
    Private Sub txtSkuConfirm_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSkuConfirm.KeyPress
        Try
            ' SkuValidated also sets this flag and clears it in its own Finally, so the flag is
            ' already False when that call returns.
            Me.boolSkuValidating = True
            If e.KeyChar = Chr(13) Then
                'CODIGO DE SKU RECIBIDO
                If Not String.IsNullOrEmpty(Me.txtSkuConfirm.Text) Then
                    If Not SkuValidated() Then
                        ' The Enter is swallowed and focus stays in the SKU box after a failed
                        ' check.
                        e.Handled = True
                    Else
                        Me.TxtQtyPack.Focus()
                    End If
                Else
                    Me.TxtQtyPack.Focus()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            Me.boolSkuValidating = False
        End Try
    End Sub

    Private Sub txtSkuConfirm_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSkuConfirm.LostFocus
        Try
            If Not Me.boolSkuValidating Then
                ' A SKU box left empty is not checked on leaving; only a typed code is validated,
                ' and focus is sent back if it fails.
                If Not String.IsNullOrEmpty(Me.txtSkuConfirm.Text) Then
                    If Not SkuValidated() Then Me.txtSkuConfirm.Focus()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub TxtQtyPicking_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Try
            If e.KeyChar = Chr(13) Then
                ' Enter in this box saves the line through Save.
                Me.Save()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Checks the typed code against the item's units of measure on the server, filtered by owner,
    ''' the line's item and its UOM. Any match counts as valid. When nothing matches, it warns here,
    ''' so callers only need to handle the return value.
    ''' </summary>
    Private Function SkuValidated() As Boolean
        Dim Ret As Boolean
        Dim SkuList As TmtItemUomsSDO()
        Try
            Me.boolSkuValidating = True
            ' The wait cursor is shown only around the service call.
            Cursor.Current = Cursors.WaitCursor
            SkuList = ServiceMobile.findTmtItemUomsCriteria(ctx.TmtOwner.OwnId, PickingLine.MaiId, PickingLine.MaiUomPrId, Me.txtSkuConfirm.Text)
            Cursor.Current = Cursors.Default
            If SkuList.Count = 0 Then
                'CODIGO DE SKU NO ENCONTRADO
                MessageBox.Show(My.Resources.MobileLang.TinItemCodeNotFound, My.Resources.MobileLang.AppMsgBoxNotValidAlert, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                Ret = False
            Else
                'SKU VALIDADO Y CORRECTO
                Ret = True
            End If
        Catch ex As Exception
            Throw ex
        Finally
            Me.boolSkuValidating = False
        End Try
        Return Ret
    End Function

    ''' <summary>
    ''' Handles the result reported by the location box. A validated code must also equal the
    ''' location shown for the line before focus moves on. A different validated code is rejected,
    ''' and the box is reset.
    ''' </summary>
    Private Sub txtLocationConfirm_LocationValidated(ByVal Code As String, ByVal Validated As Boolean) Handles txtLocationConfirm.LocationValidated
        Try
            If Validated Then
                If Code = Me.LblLocationValue.Text Then
                    If Me.boolConfirmSku Then
                        Me.txtSkuConfirm.Focus()
                    Else
                        Me.TxtQtyPack.Focus()
                    End If
                Else
                    MessageBox.Show(My.Resources.MobileLang.TinItemLocationCodeNotFound, My.Resources.MobileLang.AppMsgBoxNotValidAlert, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                    Me.txtLocationConfirm.Initialize()
                End If
            Else
                ' An unvalidated empty code is treated as skipping the location check and moves on
                ' as a match would. An unvalidated non-empty code changes nothing here.
                If String.IsNullOrEmpty(Code) Then
                    If Me.boolConfirmSku Then
                        Me.txtSkuConfirm.Focus()
                    Else
                        Me.TxtQtyPack.Focus()
                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

#End Region

#Region "Menu options"

    ''' <summary>
    ''' Opens the LPN-assignment form modally for the current line, passing LpnId as text. The form
    ''' is disposed right after it closes, and its result is not read.
    ''' </summary>
    Private Sub MitReasignarFrm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MitReasignarFrm.Click
        Try
            Dim fm As New PickingOrderLineWcAsignLpnFrm
            fm.Initialize(Me.Task, Me.PickingTask, CStr(Me.LpnId), Me.PickingLine, True)
            fm.ShowDialog()
            fm.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the LPN item swap form for the current line. Only when it closes with OK is the task's
    ''' current line fetched again from the server and the form reloaded with it, so a cancelled
    ''' swap leaves the form as it was.
    ''' </summary>
    Private Sub MitLpiChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MitLpiChange.Click
        Try
            Dim Fm As New PickSwapLpnItemFrm
            Fm.Initialize(Me.Task, Me.PickingLine, Nothing)
            Fm.ShowDialog()
            If Fm.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim Linea As VobPickingTasklinesVo2SDO = ServiceMobile.VobPickingTasklinesVo2CurrentLine(Me.PickingTask.TpkId)
                Me.Initialize(Me.Task, Me.PickingTask, "", Linea, True)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

#End Region

#Region "Menu 1"

    ''' <summary>
    ''' Passes the menu choice to ScanItemCodes.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Me.ScanItemCodes()
    End Sub


#End Region

End Class
