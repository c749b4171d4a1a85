' Handles the menu commands, serial-number capture, attribute combo setup and the typed date
' fields of an inbound LPN receiving screen. Menu and button handlers wrap their work in Try
' blocks and show any exception in a message box, while CerrarLpn rethrows so that its caller
' shows the error. Closing an LPN asks for confirmation and a location, calls the mobile service,
' then clears the form. The manufacturing date is checked both as keys are released and when the
' field loses focus. The shared flag boolValidandoFechas is raised while a dialog or focus change
' is under way, so the LostFocus check skips itself and does not show a second alert; numDia,
' numMes and numAnio are shared scratch fields reset before each parse.
Imports DalvoDex.BrireRa

Partial Public Class InboundOrderLpnCodeFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the serial-number dialog seeded with the current SerialNumbers, the SKU label and the
    ''' typed code. The list returned by its ShowDialog is kept only when the dialog's DialogResult
    ''' is OK, so a cancel leaves the previous serials and quantity untouched.
    ''' </summary>
    Private Sub ScanSerialCodes()
        Dim Serials As List(Of String)
        Dim serialForm As New InboundOrderSerialNumbersFrm(SerialNumbers, _Definitions.SchemaInfoSN, LblSku.Text, Nothing, TxtCodigo.Text)
        Serials = serialForm.ShowDialog

        If serialForm.DialogResult = Windows.Forms.DialogResult.OK Then
            SerialNumbers = Serials
            ' The quantity becomes the serial count, for example 3 scanned serials give "3".
            ' Setting the text fires TxtCantidad_TextChanged, which recomputes the secondary-unit
            ' label.
            txtInboundQty.Text = SerialNumbers.Count
        End If
    End Sub

    ''' <summary>
    ''' Fills one attribute combo from an item list. Values are cached per list id in
    ''' AttrubuteLists, so the service is queried only the first time a list id is seen. FieldListId
    ''' must hold a value, because .Value on an empty Nullable throws.
    ''' </summary>
    Private Sub InitializeField(ByRef LblField As Label, ByRef CmbField As LanveTec.ComboBoxControl, ByVal FieldLabel As String, ByVal FieldListId As Nullable(Of Long))
        LblField.Text = FieldLabel
        If Not AttrubuteLists.ContainsKey(FieldListId.Value) Then
            AttrubuteLists(FieldListId) = _Definitions.ServiceMobile.TmtItemlistValuesGetByList(FieldListId.Value)
        End If

        Dim Attributes As TmtItemlistValuesVOSDO() = AttrubuteLists(FieldListId.Value)
        ' Items display IlvDescription and carry IlvId as their value, so the SelectedValue
        ' assignments below must be list value ids.
        CmbField.Combobox.DataSource = Attributes.ToArray
        CmbField.Combobox.DisplayMember = "IlvDescription"
        CmbField.Combobox.ValueMember = "IlvId"

        ' Preselection priority: the stored label value if nonzero, otherwise the default value if
        ' nonzero, otherwise whatever the binding selects first.
        If CmbField.ValorEtiqueta <> 0 Then
            CmbField.Combobox.SelectedValue = CmbField.ValorEtiqueta
        Else
            If CmbField.ValorPorDefecto <> 0 Then
                CmbField.Combobox.SelectedValue = CmbField.ValorPorDefecto
            End If
        End If

        If CmbField.SoloLectura = "Y" Then
            CmbField.Combobox.Enabled = False
        End If

        CmbField.Visible = True
    End Sub


    ''' <summary>
    ''' Exits the screen after a confirmation that defaults to No. The flag is raised first so that
    ''' focus moving to the message box does not trigger the manufacturing-date LostFocus check.
    ''' </summary>
    Private Sub MitAtras_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MitAtras.Click
        Try

            boolValidandoFechas = True
            If MessageBox.Show("Esta seguro que desea SALIR",
                           My.Resources.MobileLang.AppMsgBoxConfirmTitle,
                           MessageBoxButtons.YesNo,
                           MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                ' Reached only on Yes; BackForm_Action is called with True here, whereas task
                ' completion calls it with False.
                BackForm_Action(True)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            boolValidandoFechas = False
        End Try
    End Sub

    ''' <summary>
    ''' CerrarLpn rethrows its failures, and they are shown to the user here.
    ''' </summary>
    Private Sub MitCerrarLpn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MitCerrarLpn.Click
        Try
            CerrarLpn()
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the current container (LPN) into a chosen location. Steps: require an LPN, confirm,
    ''' pick a location, call the service, then reset the form. Cancelling at either prompt returns
    ''' without any service call.
    ''' </summary>
    Private Sub CerrarLpn()
        Dim LocType As String
        Dim LocReference As Long

        Try
            boolValidandoFechas = True

            ' With an empty LPN nothing is asked. The Finally block still runs on this Exit Sub,
            ' so the flag and cursor are restored.
            If String.IsNullOrEmpty(TxtLpn.Text) Then Exit Sub

            If MessageBox.Show(My.Resources.MobileLang.AppCloseContainerQuestionMessage,
                          My.Resources.MobileLang.AppMsgBoxConfirmTitle,
                          MessageBoxButtons.YesNo,
                          MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                ' The location prompt shows the confirmation text followed by the task notes on a
                ' new line.
                Dim frmLocation As New InputBoxLocationFrm(My.Resources.MobileLang.InboundOrderFrmOrderLocationConfirm & vbLf & Task.TskNotes, False, True, True)

                Dim locationSelected As VlyLocationsVo1SDO = frmLocation.ShowDialog
                ' The selection is read before Dispose; a cancelled prompt yields Nothing, which
                ' the next line treats as abort.
                frmLocation.Dispose()

                If IsNothing(locationSelected) Then Exit Sub

                LocType = locationSelected.LocType
                LocReference = locationSelected.LocReference

                Cursor.Current = Windows.Forms.Cursors.WaitCursor

                ' The container is closed on the server for this owner, depot, task and LPN, at
                ' the chosen location, under the current user name.
                _Definitions.ServiceMobile.CloseInboundTaskContainer(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, Task.TskId, TxtLpn.Text, LocType, LocReference, _Definitions.ctx.TscUser.UsrName)

                ' Runs only if the service call returned normally. If it throws, the form keeps
                ' its entries so the user can retry.
                ClearForm()
                ClearLpn()
                TxtLpn.Focus()
            End If
        Catch ex As Exception
            ' The cursor is reset before the rethrow so it is already normal when the caller's
            ' error box appears. Finally resets it again on every path.
            Cursor.Current = Windows.Forms.Cursors.Default
            Throw ex
        Finally
            boolValidandoFechas = False
            Cursor.Current = Windows.Forms.Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Task completion is delegated to the parent form, and the path depends on its runtime type.
    ''' The screen closes only when the parent's CompleteTask returns True. If the parent is neither
    ''' type, a Yes does nothing further.
    ''' </summary>
    Private Sub MitFinalizarTarea_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MitFinalizarTarea.Click
        Try
            boolValidandoFechas = True
            If MessageBox.Show(My.Resources.MobileLang.TasksFrmCompleteTaskQuestionMessage,
                           My.Resources.MobileLang.AppMsgBoxConfirmTitle,
                           MessageBoxButtons.YesNo,
                           MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                If TypeOf _FrmPadre Is RecepcionTareasPorDocumentoFrm Then
                    If CType(_FrmPadre, RecepcionTareasPorDocumentoFrm).CompleteTask(Task) Then BackForm_Action(False)
                End If

                If TypeOf _FrmPadre Is TasksFrm Then
                    If CType(_FrmPadre, TasksFrm).CompleteTask(Task) Then BackForm_Action(False)
                End If
            End If
        Catch ex As Exception
            ' Failures here are shown to the user.
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            boolValidandoFechas = False
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the close-LPN command enabled only when an LPN is entered, matching the guard at the
    ''' start of CerrarLpn.
    ''' </summary>
    Private Sub MitMainMenu_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles MitMainMenu.Popup
        If String.IsNullOrEmpty(TxtLpn.Text) Then
            MitCerrarLpn.Enabled = False
        Else
            MitCerrarLpn.Enabled = True
        End If
    End Sub

    Private Sub LinkLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LnkCantidad.Click
        Try
            ScanSerialCodes()
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Enter moves from manufacturing date to expiry date; the expiry field's Enter moves on to
    ''' quantity.
    ''' </summary>
    Private Sub TxtFechaFabricacion_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtFechaFabricacion.KeyPress
        If e.KeyChar = vbCr Then
            TxtFechaVencimiento.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Formats and checks the manufacturing date as dd/mm/yyyy while typing. After any key other
    ''' than Backspace, Left or Right, a slash is appended at lengths 2 and 5, with the caret moved
    ''' to the end. For example "12" becomes "12/" and "12/05" becomes "12/05/". The full check runs
    ''' once the three parts parse to nonzero values.
    ''' </summary>
    Private Sub TxtFechaFabricacion_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TxtFechaFabricacion.KeyUp
        Try

            boolValidandoFechas = True
            If Not e.KeyCode = Keys.Back And Not e.KeyCode = Keys.Left And Not e.KeyCode = Keys.Right Then
                If TxtFechaFabricacion.Text.Length = 2 Or TxtFechaFabricacion.Text.Length = 5 Or TxtFechaFabricacion.Text.Length = 10 Then
                    If (TxtFechaFabricacion.Text.Length = 2 Or TxtFechaFabricacion.Text.Length = 5) And Not TxtFechaFabricacion.Text.EndsWith("/") Then
                        TxtFechaFabricacion.Text = TxtFechaFabricacion.Text & "/"
                        TxtFechaFabricacion.Select(TxtFechaFabricacion.Text.Length, 0)
                    End If
                    Dim Fecha As Date = Nothing
                    numDia = 0
                    numMes = 0
                    numAnio = 0
                    ' Split always returns at least one element, so this test always passes. Text
                    ' with no slash has no element 1, and the index fails into the Catch, which
                    ' shows the invalid-date alert. The same happens when a part is not numeric
                    ' and CType throws.
                    If TxtFechaFabricacion.Text.Split("/").Length > 0 Then
                        If Not TxtFechaFabricacion.Text.Split("/")(0) Is Nothing Then
                            If Not String.IsNullOrEmpty(TxtFechaFabricacion.Text.Split("/")(0)) Then
                                numDia = CType(TxtFechaFabricacion.Text.Split("/")(0), Integer)
                            End If
                        End If

                        If Not TxtFechaFabricacion.Text.Split("/")(1) Is Nothing Then
                            If Not String.IsNullOrEmpty(TxtFechaFabricacion.Text.Split("/")(1)) Then
                                numMes = CType(TxtFechaFabricacion.Text.Split("/")(1), Integer)
                            End If
                        End If

                        If TxtFechaFabricacion.Text.Split("/").Length > 2 Then
                            If Not String.IsNullOrEmpty(TxtFechaFabricacion.Text.Split("/")(2)) Then
                                If Not TxtFechaFabricacion.Text.Split("/")(2) Is Nothing Then
                                    numAnio = CType(TxtFechaFabricacion.Text.Split("/")(2), Integer)
                                End If
                            End If
                        End If

                        ' Partial input such as "12/05/" leaves numAnio 0, so no alert appears
                        ' until the year is typed. For "12/05/2023" the parts are day 12, month 5,
                        ' year 2023.
                        If Not numDia = 0 And Not numMes = 0 And Not numAnio = 0 Then
                            If Not Util.ValidarFecha(numDia, numMes, numAnio) Then
                                MessageBox.Show("Es necesario ingresar una fecha de fabricación valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                                TxtFechaFabricacion.Focus()
                                Exit Sub
                            End If

                            ' Builds a string like "2023/5/12" for CDate. Today is formatted and
                            ' parsed the same way to drop the time of day, so the comparison is by
                            ' date only: today is accepted and only later dates are rejected.
                            Dim SysFechaFabricacion As Date = CDate(numAnio.ToString() & "/" & _
                                    numMes.ToString() & "/" & _
                                    numDia.ToString())

                            Dim SysFechaHoyNoTime As String = Date.Now.ToString("yyyy/MM/dd")
                            Dim SysFechaHoy As Date = CDate(SysFechaHoyNoTime)
                            If Date.Compare(SysFechaFabricacion, SysFechaHoy) > 0 Then
                                MessageBox.Show("La fecha de fabricación no puede ser mayor a la fecha actual", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                                TxtFechaFabricacion.Focus()
                                Exit Sub
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception

            MessageBox.Show("Es necesario ingresar una fecha de fabricación valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            TxtFechaFabricacion.Focus()
        Finally

            boolValidandoFechas = False
        End Try
    End Sub

    Private Sub TxtFechaVencimiento_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtFechaVencimiento.KeyPress
        If e.KeyChar = vbCr Then
            txtInboundQty.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same slash insertion and parsing as for the manufacturing date. The expiry date only gets
    ''' the calendar check; it is not compared with today.
    ''' </summary>
    Private Sub TxtFechaVencimiento_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TxtFechaVencimiento.KeyUp
        Try
            boolValidandoFechas = True
            If Not e.KeyCode = Keys.Back And Not e.KeyCode = Keys.Left And Not e.KeyCode = Keys.Right Then
                If TxtFechaVencimiento.Text.Length = 2 Or TxtFechaVencimiento.Text.Length = 5 Or TxtFechaVencimiento.Text.Length = 10 Then
                    If (TxtFechaVencimiento.Text.Length = 2 Or TxtFechaVencimiento.Text.Length = 5) And Not TxtFechaVencimiento.Text.EndsWith("/") Then
                        TxtFechaVencimiento.Text = TxtFechaVencimiento.Text & "/"
                        TxtFechaVencimiento.Select(TxtFechaVencimiento.Text.Length, 0)
                    End If
                    numDia = 0
                    numMes = 0
                    numAnio = 0
                    If TxtFechaVencimiento.Text.Split("/").Length > 0 Then
                        If Not TxtFechaVencimiento.Text.Split("/")(0) Is Nothing Then
                            If Not String.IsNullOrEmpty(TxtFechaVencimiento.Text.Split("/")(0)) Then
                                numDia = CType(TxtFechaVencimiento.Text.Split("/")(0), Integer)
                            End If
                        End If

                        If Not TxtFechaVencimiento.Text.Split("/")(1) Is Nothing Then
                            If Not String.IsNullOrEmpty(TxtFechaVencimiento.Text.Split("/")(1)) Then
                                numMes = CType(TxtFechaVencimiento.Text.Split("/")(1), Integer)
                            End If
                        End If

                        If TxtFechaVencimiento.Text.Split("/").Length > 2 Then
                            If Not String.IsNullOrEmpty(TxtFechaVencimiento.Text.Split("/")(2)) Then
                                If Not TxtFechaVencimiento.Text.Split("/")(2) Is Nothing Then
                                    numAnio = CType(TxtFechaVencimiento.Text.Split("/")(2), Integer)
                                End If
                            End If
                        End If

                        If Not numDia = 0 And Not numMes = 0 And Not numAnio = 0 Then
                            If Not Util.ValidarFecha(numDia, numMes, numAnio) Then
                                MessageBox.Show("Es necesario ingresar una fecha de vencimiento valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                                TxtFechaVencimiento.Focus()
                                Exit Sub
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Es necesario ingresar una fecha de vencimiento valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            TxtFechaVencimiento.Focus()
        Finally
            boolValidandoFechas = False
        End Try
    End Sub

    ''' <summary>
    ''' Asks the service for the next LPN code for this owner and depot, fills the LPN box with it,
    ''' and moves on to the product code.
    ''' </summary>
    Private Sub btnCrearSecuenciaLPN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCrearSecuenciaLPN.Click
        Try
            Cursor.Current = Windows.Forms.Cursors.WaitCursor
            TxtLpn.Text = DalvodexAMService.getLpnNextCode(_Definitions.ctx.TmtOwner.OwnId,
                                                                  _Definitions.ctx.TmtDepot.DptId)
            TxtCodigo.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            Cursor.Current = Windows.Forms.Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Enter goes to the alternate quantity when that field is shown, otherwise to the
    ''' quality-state combo.
    ''' </summary>
    Private Sub TxtCantidad_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtInboundQty.KeyPress
        Try
            If e.KeyChar = vbCr Then
                If txtAltQty.Visible Then
                    txtAltQty.Focus()
                Else
                    CmbQualityStates.Focus()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Updates the secondary-unit panel for the typed quantity. When the handling unit differs from
    ''' the inbound unit, only the handling description is shown. When they match but the inbound
    ''' unit differs from the packing unit, the quantity is split into whole packs and loose pieces.
    ''' For example, 25 with MaiPackaging 12 gives 2 packs and 1 piece.
    ''' </summary>
    Private Sub TxtCantidad_TextChanged(sender As Object, e As EventArgs) Handles txtInboundQty.TextChanged
        Try
            If Not String.IsNullOrEmpty(txtInboundQty.Text) Then
                Dim cajas As Integer = 0
                Dim piezas As Integer = 0
                Dim Cantidad As Decimal = Util.CTypeDecimal(txtInboundQty.Text)
                Dim handlingtext As String = String.Empty

                If Not UomHandlingId = UomInboundId Then
                    LblAltUom.Text = UomHandlingDescription
                    PnlUnidadSecundaria.Visible = True
                Else
                    If Not UomInboundId = UomPackingId Then
                        cajas = CInt(Math.Floor((Cantidad / MaiPackaging)))
                        piezas = Cantidad Mod MaiPackaging

                        LblAltUom.Text = cajas & " " & UomPackingDescription.Trim & "  " & piezas & " " & UomHandlingDescription

                        PnlUnidadSecundaria.Visible = True
                    Else
                    End If
                End If

            Else
            End If
        Catch ex As Exception
            ' Failures such as a zero MaiPackaging (Decimal division by zero) are only logged, so
            ' typing is never interrupted by a dialog.
            Debug.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Re-checks the manufacturing date when focus leaves, but only when the panel is visible, the
    ''' text is non-empty and no other handler is mid-dialog. Unlike KeyUp, it validates even when
    ''' parts are missing, passing 0 for them to ValidarFecha. It also applies the same
    ''' not-after-today rule.
    ''' </summary>
    Private Sub TxtFechaFabricacion_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFechaFabricacion.LostFocus
        Try
            If boolValidandoFechas Then Exit Sub
            If PnlFabricacion.Visible Then
                If Not String.IsNullOrEmpty(TxtFechaFabricacion.Text) Then
                    numDia = 0
                    numMes = 0
                    numAnio = 0
                    If TxtFechaFabricacion.Text.Split("/").Length > 0 Then
                        If Not TxtFechaFabricacion.Text.Split("/")(0) Is Nothing Then
                            If Not String.IsNullOrEmpty(TxtFechaFabricacion.Text.Split("/")(0)) Then
                                numDia = CType(TxtFechaFabricacion.Text.Split("/")(0), Integer)
                            End If
                        End If

                        If Not TxtFechaFabricacion.Text.Split("/")(1) Is Nothing Then
                            If Not String.IsNullOrEmpty(TxtFechaFabricacion.Text.Split("/")(1)) Then
                                numMes = CType(TxtFechaFabricacion.Text.Split("/")(1), Integer)
                            End If
                        End If

                        If TxtFechaFabricacion.Text.Split("/").Length > 2 Then
                            If Not String.IsNullOrEmpty(TxtFechaFabricacion.Text.Split("/")(2)) Then
                                If Not TxtFechaFabricacion.Text.Split("/")(2) Is Nothing Then
                                    numAnio = CType(TxtFechaFabricacion.Text.Split("/")(2), Integer)
                                End If
                            End If
                        End If
                        Try

                            ' Raised before any message box or Focus call, because those move
                            ' focus and would otherwise re-enter this handler. Finally clears it
                            ' on every exit, including the early Exit Sub.
                            boolValidandoFechas = True
                            If Not Util.ValidarFecha(numDia, numMes, numAnio) Then
                                MessageBox.Show("Es necesario ingresar una fecha de fabricación valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                                TxtFechaFabricacion.Focus()
                                Exit Sub
                            End If

                            Dim SysFechaFabricacion As Date = CDate(numAnio.ToString() & "/" & _
                                    numMes.ToString() & "/" & _
                                    numDia.ToString())

                            Dim SysFechaHoyNoTime As String = Date.Now.ToString("yyyy/MM/dd")
                            Dim SysFechaHoy As Date = CDate(SysFechaHoyNoTime)
                            If Date.Compare(SysFechaFabricacion, SysFechaHoy) > 0 Then
                                MessageBox.Show("La fecha de fabricación no puede ser mayor a la fecha actual", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                                TxtFechaFabricacion.Focus()
                                Exit Sub
                            End If
                        Catch ex As Exception
                            ' Rethrows to the outer Catch, which replaces any parse or conversion
                            ' error with the generic invalid-date alert.
                            Throw ex
                        Finally

                            boolValidandoFechas = False
                        End Try
                    End If
                End If
            End If
        Catch ex As Exception
            ' The flag is raised again around the alert and refocus so this handler is not
            ' re-entered while the message is shown.
            boolValidandoFechas = True
            MessageBox.Show("Es necesario ingresar una fecha de fabricación valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            TxtFechaFabricacion.Focus()
            boolValidandoFechas = False
        End Try
    End Sub

    Private Sub TxtFechaFabricacion_Validating(ByVal sender As Object, ByVal e As ComponentModel.CancelEventArgs)
        Try

        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub

End Class
