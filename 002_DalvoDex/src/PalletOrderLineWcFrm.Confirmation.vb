' Draws each picking-task line as a stack of docked panels that carries its record, and lets the
' user take a line from the context menu, which assigns it on the service and reloads the form
' with it. The LPN, SKU and location boxes each check their input on Enter or when focus leaves.
' Focus then moves along LPN, location and SKU according to the boolConfirm flags.
' boolLpnValidating and boolSkuValidating stop the leave handlers from repeating a check that is
' already running. MitConfirmar_Click repeats the required checks in that order, then asks for the
' task's destination location and completes the task through _TasksFrm only when it matches.
' Errors are shown in message boxes, except while drawing lines, where they go to the debug
' output.
Imports DalvoDex.BrireRa
Partial Public Class PalletOrderLineWcFrm
    Inherits System.Windows.Forms.Form
#Region "Declarations"
    'Variable de TAREA seleccionada
    'Variable de Orden de Picking
    'Variable de Linea Picking

#End Region
    'Pinta la linea del detalle en la grilla
    Private Sub AddLine(ByVal o As VobPickingTasklinesVo1SDO)
        ' Builds one line's card and stores the outer panel in HPanels under the next CountPanel
        ' value, so the first line drawn gets key 0, the next 1, and so on. The counter is
        ' advanced before any control is built, so a failure below still uses up that key; the
        ' exception is only written to the debug output and the line is not added.
        Try
            Dim Index = CountPanel
            CountPanel += 1

            Dim PnlLine1, PnlPanelLine1_3, PnlLine1_1, PnlLine1_2 As New Panel
            Dim LblLineDescription1, LblLineSku1, LblLineLocation1 As New Label
            Dim LblField11, LblLineLpn1, LblNumber1, LblLineTask, LblPnlTask2 As New Label
            ' Layout is suspended on every new panel and on the form while children and dock
            ' styles are set, and resumed without a forced layout at the end.
            PnlLine1.SuspendLayout()
            PnlPanelLine1_3.SuspendLayout()
            PnlLine1_2.SuspendLayout()
            PnlLine1_1.SuspendLayout()
            Me.SuspendLayout()
            '
            'Mitad Izquierda
            PnlLine1.BackColor = Color.GhostWhite
            PnlLine1.ContextMenu = Me.ContextMenu1
            ' The three rows are docked Top and docking is laid out from the last-added control
            ' backwards, so this Add order decides their vertical order; LblLineTask docks Bottom
            ' as a separator line.
            PnlLine1.Controls.Add(PnlPanelLine1_3)
            PnlLine1.Controls.Add(PnlLine1_2)
            PnlLine1.Controls.Add(PnlLine1_1)
            PnlLine1.Controls.Add(LblLineTask)
            PnlLine1.Dock = DockStyle.Top
            PnlLine1.Name = "PnlLine1"
            ' The record is kept on the outer panel; MISelectLine_Click reads it back through the
            ' parent of the row the context menu was opened on.
            PnlLine1.Tag = o
            PnlLine1.Visible = True
            '

            'Pnl2
            'Descripcion
            PnlPanelLine1_3.BackColor = Color.Transparent
            PnlPanelLine1_3.ContextMenu = Me.ContextMenu1
            PnlPanelLine1_3.Controls.Add(LblLineDescription1)
            PnlPanelLine1_3.Dock = DockStyle.Top
            PnlPanelLine1_3.Name = "PnlLine1_3"
            '
            LblLineDescription1.Dock = DockStyle.Fill
            LblLineDescription1.Font = New System.Drawing.Font("Tahoma", 8, FontStyle.Regular)
            LblLineDescription1.ForeColor = Color.DimGray
            LblLineDescription1.Name = "LblLineDescription1"
            LblLineDescription1.Text = o.MaiDescription
            '
            'Pnl3
            'Ubicacion
            PnlLine1_2.BackColor = Color.Transparent
            PnlLine1_2.ContextMenu = Me.ContextMenu1
            PnlLine1_2.Controls.Add(LblLineLocation1)
            PnlLine1_2.Controls.Add(LblLineLpn1)
            PnlLine1_2.Controls.Add(LblPnlTask2)
            PnlLine1_2.Dock = DockStyle.Top
            PnlLine1_2.Name = "PnlLine1_2"
            '
            LblLineLocation1.Dock = DockStyle.Fill
            LblLineLocation1.Font = New System.Drawing.Font("Tahoma", 8, FontStyle.Regular)
            LblLineLocation1.ForeColor = Color.DimGray
            LblLineLocation1.Name = "LblLineLocation1"
            LblLineLocation1.Text = o.TplLocation
            '
            'LPN
            LblLineLpn1.Dock = DockStyle.Left
            LblLineLpn1.Font = New System.Drawing.Font("Tahoma", 8, FontStyle.Bold)
            ' TplQtySelected can be Nothing; comparing it with TplQty then gives Nothing, which If
            ' treats as False, so an unpicked line shows its LPN in red, as does a partly picked
            ' one; only a fully picked line, for example 10 of 10, is blue.
            If o.TplQtySelected = o.TplQty Then
                LblLineLpn1.ForeColor = Color.Blue
            Else
                LblLineLpn1.ForeColor = Color.Red
            End If
            LblLineLpn1.Name = "LblLineLpn1"
            LblLineLpn1.Text = o.LpnCode
            '
            LblPnlTask2.Dock = DockStyle.Left
            LblPnlTask2.Name = "LblPnlTask2"
            '
            'Pnl4
            'Su
            PnlLine1_1.BackColor = Color.Transparent
            PnlLine1_1.ContextMenu = Me.ContextMenu1
            PnlLine1_1.Controls.Add(LblLineSku1)
            PnlLine1_1.Controls.Add(LblField11)
            PnlLine1_1.Controls.Add(LblNumber1)
            PnlLine1_1.Dock = DockStyle.Top
            PnlLine1_1.Name = "PnlLine1_1"
            '
            LblLineSku1.Dock = DockStyle.Fill
            LblLineSku1.Font = New System.Drawing.Font("Tahoma", 8, FontStyle.Bold)
            LblLineSku1.Name = "LblLineSku1"
            LblLineSku1.Text = o.MaiSku
            '
            'Cantidad
            LblField11.Dock = DockStyle.Right
            LblField11.ForeColor = Color.DimGray
            LblField11.Font = New System.Drawing.Font("Tahoma", 8, FontStyle.Regular)
            LblField11.Name = "LblLineField11"
            ' Shows picked over required, for example 3 of 10 as "3/10", with "0/10" when nothing
            ' has been picked yet.
            If o.TplQtySelected IsNot Nothing Then
                LblField11.Text = CType(o.TplQtySelected, Decimal).ToString() & "/" & o.TplQty.ToString()
            Else
                LblField11.Text = "0/" & o.TplQty.ToString()
            End If
            '
            'Numero de linea
            LblNumber1.Dock = DockStyle.Right
            LblNumber1.Font = New System.Drawing.Font("Tahoma", 8, FontStyle.Bold)
            LblNumber1.Name = "LblLineNumber1"
            ' The line's sequence is shown in brackets, for example 4 becomes "(4)".
            LblNumber1.Text = "(" & o.TplSequence & ")"
            LblNumber1.TextAlign = ContentAlignment.TopRight
            '
            LblLineTask.Dock = DockStyle.Bottom
            LblLineTask.Font = New System.Drawing.Font("Tahoma", 8, FontStyle.Bold)
            LblLineTask.Name = "LblTaskLine"
            LblLineTask.Text = "__________________________________"
            LblLineTask.TextAlign = ContentAlignment.TopCenter
            '
            PnlLine1.ResumeLayout(False)
            PnlPanelLine1_3.ResumeLayout(False)
            PnlLine1_2.ResumeLayout(False)
            PnlLine1_1.ResumeLayout(False)
            Me.ResumeLayout(False)
            '
            HPanels.Add(Index, PnlLine1)
            '
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub
    'Evento que se selecciona un registro en el menu emergente
    Private Sub MISelectLine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MISelectLine.Click

        ' The casts assume the menu was opened on one of the inner rows, whose parent is the line
        ' panel holding the record in Tag; opened anywhere else, a cast fails and the error is
        ' shown by the Catch.
        Try
            Dim menuItem As MenuItem = CType(sender, MenuItem)
            Dim IContextMenu As ContextMenu = CType(menuItem.Parent, ContextMenu)
            Dim PnlLine As Panel = CType(IContextMenu.SourceControl, Panel)
            Dim PnlLineParent As Panel = CType(PnlLine.Parent, Panel)
            Dim BLine = CType(PnlLineParent.Tag, VobPickingTasklinesVo1SDO) 'figura el nombre de obetos creados
            Debug.WriteLine(BLine.MaiSku)
            '
            Dim BLine2 As VobPickingTasklinesVo2SDO

            ' The line is first assigned on the service to this picking task and the current user,
            ' and only then read back as the fuller Vo2 record the form is reinitialised with.
            ServiceMobile.setPickingOrderLine(PickingTask.TpkId _
                    , BLine.TplId _
                    , ctx.TscUser.UsrName)
            '
            BLine2 = ServiceMobile.VobPickingTasklinesVo2ByLine(PickingTask.TpkId, BLine.TplId)
            ' When the service returns no record the form is left as it is, with no message.
            If BLine2 Is Nothing Then
                Exit Sub
            Else
                ' Reinitialising replaces the current line with the chosen one, and the first tab
                ' is shown so the user can confirm it.
                Initialize(Task, PickingTask, LpnId, BLine2, False)
                TabControl1.SelectedIndex = 0
            End If
            '
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub


    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged

        Select Case TabControl1.SelectedIndex
            Case 0

            Case 1

        End Select
    End Sub

    Private Sub MitLpnChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            '
            Dim IbLPN As New InputBoxFrm(My.Resources.MobileLang.QueryLpnFrmTitleLbl, My.Resources.MobileLang.PickingOrderLineFrmChangeLpn, String.Empty)
            ' The input box returns Nothing when cancelled, which ends the handler.
            Dim QtySel = IbLPN.ShowDialog()
            If QtySel Is Nothing Then
                Exit Sub
            End If
            '
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
    ''' <summary>
    ''' Splits a quantity into whole packs and leftover handling units, each after a line feed. With
    ''' UomPackingEachValue 12, 27 gives EntCant 2 and UniCant 3, so a pack line "2" and a unit line
    ''' "3"; 24 gives only the pack line, and 5 gives a pack line "0" followed by 5 units.
    ''' UomPackingEachValue must not be zero, or the Decimal division throws.
    ''' </summary>
    Private Function GetFormatQty(ByVal Cantidad As Decimal)
        '
        Dim EntCant, UniCant As Decimal
        Dim Resp As String = String.Empty
        '
        EntCant = Math.Floor(Cantidad / UomPackingEachValue)
        UniCant = Cantidad Mod UomPackingEachValue
        '
        '
        Resp = vbLf & EntCant & " " & UomPackingDescription.Trim
        If UniCant > 0 Then Resp = Resp & vbLf & UniCant & " " & UomHandlingDescription
        Return Resp
        '
    End Function
    Private Sub txtLpnConfirm_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLpnConfirm.KeyPress
        Try
            ' The flag is raised for the whole handler so that txtLpnConfirm_LostFocus, fired when
            ' focus is moved below, does not repeat the check; Finally always lowers it again.
            Me.boolLpnValidating = True
            If e.KeyChar = Chr(Keys.Enter) Then
                ' On a valid LPN focus moves to the location box if it must be confirmed,
                ' otherwise to the SKU box if that must be; with neither flag set focus stays
                ' here.
                If LpnValidatedFunction() Then
                    If Me.boolConfirmLocation Then
                        txtLocationConfirm.Focus()
                    ElseIf Me.boolConfirmSku Then
                        txtSkuConfirm.Focus()
                    End If
                Else
                    MessageBox.Show(My.Resources.MobileLang.TinItemLPNCodeNotFound, My.Resources.MobileLang.AppMsgBoxNotValidAlert, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                    ' Marking the key handled keeps the Enter from being processed further by the
                    ' text box after a rejected LPN.
                    e.Handled = True
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            Me.boolLpnValidating = False
        End Try
    End Sub
    ''' <summary>
    ''' Returns True in three cases: the box is empty, its text matches LblLpnValue exactly, or it
    ''' is numeric and equals PickingLine.LpiId. So typing 1234 passes for LpiId 1234 even when the
    ''' label text differs, while "12a" fails. Because an empty box passes, MitConfirmar_Click tests
    ''' for empty itself before calling this.
    ''' </summary>
    Private Function LpnValidatedFunction() As Boolean
        Dim Result As Boolean = False
        Try
            'Si el LPN del registro es el mismo del confirmado entonces todo OK
            If Len(txtLpnConfirm.Text) > 0 Then
                If txtLpnConfirm.Text <> LblLpnValue.Text Then
                    If IsNumeric(txtLpnConfirm.Text) Then
                        If PickingLine.LpiId = CType(txtLpnConfirm.Text, Long) Then
                            Result = True
                        End If
                    End If
                Else
                    Result = True
                End If
            Else
                'Si el texto esta vacio, igual se retorna True porque el campo no es obligatorio.
                Result = True
            End If
            Return Result
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Private Sub txtLpnConfirm_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLpnConfirm.LostFocus
        Try
            '
            If boolLpnValidating = False Then
                If LpnValidatedFunction() = False Then
                    MessageBox.Show(My.Resources.MobileLang.TinItemLPNCodeNotFound, My.Resources.MobileLang.AppMsgBoxNotValidAlert, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                    txtLpnConfirm.Focus()
                End If
            End If
            '
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
    Private Sub txtSkuConfirm_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSkuConfirm.KeyPress
        Try
            ' Only Enter with a non-empty box triggers the check; an empty SKU is accepted here
            ' and rejected only by MitConfirmar_Click when the SKU must be confirmed.
            Me.boolSkuValidating = True
            If e.KeyChar = Chr(Keys.Enter) Then
                If Len(txtSkuConfirm.Text) > 0 Then
                    ' SkuValidated shows its own warning, so here the key is only marked handled.
                    If SkuValidated() = False Then e.Handled = True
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
            ' The same guard as for the LPN box; on a failed check focus returns to the SKU box,
            ' SkuValidated having already shown the warning.
            If boolSkuValidating = False Then
                If Len(txtSkuConfirm.Text) > 0 AndAlso SkuValidated() = False Then
                    txtSkuConfirm.Focus()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub


    Private Sub TxtQtyPicking_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Try
            If e.KeyChar = Chr(Keys.Enter) Then
                ' Enter in the quantity box saves directly through Save.
                Save()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
    Private Function SkuValidated() As Boolean
        Try
            ' Raises the same guard flag as the SKU KeyPress handler, so leaving the box during
            ' the service call or the message does not start a second check; Finally lowers it
            ' even when the call throws.
            Me.boolSkuValidating = True
            Cursor.Current = Cursors.WaitCursor
            ' Passes when one of the owner's items for the entered code is the line's item.
            ' SkuValidated shows its own message when none is.
            Dim Items As VmtItemsVo4SDO() = ServiceMobile.VmtItemsVo4GetList(ctx.TmtOwner.OwnId, txtSkuConfirm.Text)
            ' The wait cursor covers only the service call and is restored before any message is
            ' shown.
            Cursor.Current = Cursors.Default
            If Not Items.Any(Function(i) i.MaiId.Equals(PickingLine.MaiId)) Then
                MessageBox.Show(My.Resources.MobileLang.TinItemCodeNotFound, My.Resources.MobileLang.AppMsgBoxNotValidAlert, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                Return False
            End If
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            Me.boolSkuValidating = False
        End Try
    End Function

    Private Sub txtLocationConfirm_LocationValidated(ByVal Code As String, ByVal Validated As Boolean) Handles txtLocationConfirm.LocationValidated
        Try

            ' Validated with the expected code moves on to the SKU box when the SKU must be
            ' confirmed; validated with another code warns and resets the control so the user
            ' scans again.
            If Validated Then
                If Code = Me.LblLocationValue.Text Then
                    If boolConfirmSku Then
                        txtSkuConfirm.Focus()
                    End If
                Else
                    MessageBox.Show(My.Resources.MobileLang.TinItemLocationCodeNotFound, My.Resources.MobileLang.AppMsgBoxNotValidAlert, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                    txtLocationConfirm.Initialize()
                End If
            Else
                ' An unvalidated empty code is treated as skipping the field and moves on to the
                ' SKU box when needed; unvalidated non-empty text is left as it is here.
                If String.IsNullOrEmpty(Code) Then
                    If boolConfirmSku Then
                        txtSkuConfirm.Focus()
                    End If
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub MitReasignarFrm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Opens the LPN assignment form modally for the same task, picking task, LPN and
            ' current line, passing True as the last argument, and disposes it once it closes.
            Dim PickingOrderLineWcAsignLpnFrm As New PickingOrderLineWcAsignLpnFrm
            PickingOrderLineWcAsignLpnFrm.Initialize(Task, PickingTask, LpnId, PickingLine, True)
            PickingOrderLineWcAsignLpnFrm.ShowDialog()
            PickingOrderLineWcAsignLpnFrm.Dispose()

        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub MitConfirmar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MitConfirmar.Click
        Try
            '' En esta estructura iremos validando lo que sea necesario de la carga LPN/ Sku / Ubicacion
            '' Validaciones de LPN
            If boolConfirmLpn Then
                If String.IsNullOrEmpty(Me.txtLpnConfirm.Text) Then
                    MessageBox.Show("Es necesario confirmar el LPN", My.Resources.MobileLang.AppMsgBoxAlertTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                    Exit Sub
                Else
                    If Me.LpnValidatedFunction() Then
                        ' todo ok en validacion de lpn
                    Else
                        MessageBox.Show("El LPN ingresado no es correcto", My.Resources.MobileLang.AppMsgBoxAlertTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                        Exit Sub
                    End If
                End If
            End If
            '' Validaciones de Item / SKU
            If boolConfirmSku Then
                If String.IsNullOrEmpty(Me.txtSkuConfirm.Text) Then
                    MessageBox.Show("Es necesario confirmar el SKU", My.Resources.MobileLang.AppMsgBoxAlertTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                    Exit Sub
                Else
                    If Me.SkuValidated() Then
                        ' todo ok en validacion de sku
                    Else
                        MessageBox.Show("El SKU ingresado no es correcto", My.Resources.MobileLang.AppMsgBoxAlertTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                        Exit Sub
                    End If
                End If
            End If

            '' validaciones de Ubicaciones
            If boolConfirmLocation Then
                If String.IsNullOrEmpty(Me.txtLocationConfirm.LocationCode) Then
                    MessageBox.Show("Es necesario confirmar la ubicación", My.Resources.MobileLang.AppMsgBoxAlertTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                    Exit Sub
                Else
                    ' The location is not looked up again here; the control's
                    ' LocationCodeValidated result from its last scan is used.
                    If Me.txtLocationConfirm.LocationCodeValidated Then
                        ' todo OK en validacion de Ubicacion
                    Else
                        MessageBox.Show("La ubicación ingresada no es correcta", My.Resources.MobileLang.AppMsgBoxAlertTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                        Exit Sub
                    End If
                End If
            End If
            ' Pide confirmar Ubicación de Destino
            '--------------------------------------------------------------------------
            Dim LocMessage As String = My.Resources.MobileLang.PickingOrderFrmOrderLocationConfirm & vbLf & PickingTask.TpkLocationdst
            Dim InputBoxLocationFrm As New InputBoxLocationFrm(LocMessage, False, True, True)

            Dim LocReference As Long
            Dim LocType As String

            Dim Loc = InputBoxLocationFrm.ShowDialog()
            If Loc Is Nothing Then
                Exit Sub
            End If

            LocType = Loc.LocType
            LocReference = Loc.LocReference

            ' Only an exact match of the scanned code with TpkLocationdst completes the task
            ' through _TasksFrm, and the form goes back only when CompleteTask returns True;
            ' otherwise it stays open.
            If Loc.LocCode = PickingTask.TpkLocationdst Then

                If _TasksFrm.CompleteTask(Task) Then
                    Me.BackForm_Action(False)
                End If
                '
            Else
                MessageBox.Show("La ubicación destino es incorrecta", My.Resources.MobileLang.AppMsgBoxAlertTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If

        Catch ex As Exception
            ' Errors in this handler are shown to the user, and the form stays as it was.
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

End Class
