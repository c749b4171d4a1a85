' Handles the date, lot and location inputs of the inventory count form. Manufacturing and expiry
' dates are typed as dd/mm/yyyy: the KeyUp handlers insert the slashes and check a finished date,
' and the LostFocus handlers recheck whatever text is left when the user leaves the box. Both
' paths parse into the shared numDia, numMes and numAnio fields. They also share the
' boolValidandoFechas flag, so a warning raised by one path is not repeated by the other. Entering
' a lot fills both dates from the mobile service, and the location comes either from the task's
' location list or from a free input box; both set LocationType and LocationId, which the detail
' view later reads.
Imports Newtonsoft.Json

Partial Public Class InventoryTask3Frm
    Inherits System.Windows.Forms.Form

#Region "Fechas"
    ''' <summary>
    ''' Runs on every key release while the manufacturing panel is shown. It formats the text and,
    ''' once the text holds a full date, rejects invalid or future dates. boolValidandoFechas stays
    ''' True for the whole handler, so the LostFocus handler, fired when a MessageBox takes focus,
    ''' skips its own check. Finally clears the flag on every exit, including the Exit Sub paths.
    ''' </summary>
    Private Sub TxtFechaFabricacion_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtFechaFabricacion.KeyUp
        Try
            If Me.PnlFabricacion.Visible Then
                boolValidandoFechas = True

                ' Key codes 8, 37 and 39 are Backspace, Left arrow and Right arrow. Skipping them
                ' lets the user erase or move through the text without a slash being re-added at
                ' lengths 2 or 5.
                If e.KeyCode <> 8 And e.KeyCode <> 37 And e.KeyCode <> 39 Then
                    ' Lengths 2, 5 and 10 are the points where "dd", "dd/mm" and "dd/mm/yyyy" are
                    ' complete. At 2 and 5 a slash is appended unless the text already ends with
                    ' one, and only the full 10-character text reaches the date checks below.
                    If TxtFechaFabricacion.Text.Length = 2 Or TxtFechaFabricacion.Text.Length = 5 Or TxtFechaFabricacion.Text.Length = 10 Then

                        If (TxtFechaFabricacion.Text.Length = 2 Or TxtFechaFabricacion.Text.Length = 5) And Not TxtFechaFabricacion.Text.EndsWith("/") Then
                            ' Typing the second digit of the day, e.g. "07", gives "07/". Setting
                            ' Text moves the caret, so the next line puts it back at the end and
                            ' the next digit is typed after the slash.
                            TxtFechaFabricacion.Text = TxtFechaFabricacion.Text & "/"
                            TxtFechaFabricacion.Select(TxtFechaFabricacion.Text.Length, 0)
                        End If

                        Dim DataFabDT As Date = Date.MinValue
                        ' The parts are shared fields and could still hold values from the other
                        ' date box, so they are zeroed first. A part that is empty stays 0, and
                        ' that zero suppresses the checks below.
                        numDia = 0 : numMes = 0 : numAnio = 0

                        ' Split always returns at least one element, so this test always passes.
                        ' Text with no slash makes the index 1 lookup throw, and a non-numeric
                        ' part makes CType throw; both land in the Catch below, which shows the
                        ' invalid-date warning.
                        If TxtFechaFabricacion.Text.Split("/").Length > 0 Then
                            If TxtFechaFabricacion.Text.Split("/")(0) IsNot Nothing Then
                                If Not String.IsNullOrEmpty(TxtFechaFabricacion.Text.Split("/")(0)) Then
                                    numDia = CType(TxtFechaFabricacion.Text.Split("/")(0), Integer)
                                End If
                            End If
                            If TxtFechaFabricacion.Text.Split("/")(1) IsNot Nothing Then
                                If Not String.IsNullOrEmpty(TxtFechaFabricacion.Text.Split("/")(1)) Then
                                    numMes = CType(TxtFechaFabricacion.Text.Split("/")(1), Integer)
                                End If
                            End If
                            If TxtFechaFabricacion.Text.Split("/").Length > 2 Then
                                If Not String.IsNullOrEmpty(TxtFechaFabricacion.Text.Split("/")(2)) Then
                                    If TxtFechaFabricacion.Text.Split("/")(2) IsNot Nothing Then
                                        numAnio = CType(TxtFechaFabricacion.Text.Split("/")(2), Integer)
                                    End If
                                End If
                            End If

                            ' Worked example: at length 5, "07/03" becomes "07/03/". Its third
                            ' part is empty, so numAnio stays 0 and nothing is checked yet.
                            If numDia <> 0 And numMes <> 0 And numAnio <> 0 Then
                                If Not Util.ValidarFecha(numDia, numMes, numAnio) Then
                                    MessageBox.Show("Es necesario ingresar una fecha de fabricación valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                                    TxtFechaFabricacion.Focus()
                                    Exit Sub
                                End If

                                ' The left side is built as year/month/day from the parsed
                                ' numbers. The right side is today formatted without a time, so
                                ' both sides are whole days: a manufacturing date equal to today
                                ' is accepted and only later days are rejected.
                                If CType(numAnio.ToString & "/" & numMes.ToString & "/" & numDia.ToString, Date) > CType(Now.ToString("yyyy/MM/dd"), Date) Then
                                    MessageBox.Show("La fecha de fabricación no puede ser mayor a la fecha actual", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                                    TxtFechaFabricacion.Focus()
                                    Exit Sub
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            ' Reached when a part is not a number, when the text has no slash, or when the Date
            ' conversion fails; the user sees the same warning as for an invalid date.
            MessageBox.Show("Es necesario ingresar una fecha de fabricación valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            TxtFechaFabricacion.Focus()
        Finally
            boolValidandoFechas = False
        End Try
    End Sub

    ''' <summary>
    ''' Enter in the expiry box moves straight to the quantity field. The date checks still come
    ''' from KeyUp and from LostFocus when focus leaves.
    ''' </summary>
    Private Sub TxtFechaVencimiento_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtFechaVencimiento.KeyPress
        If e.KeyChar = vbCr Then
            txtQty.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Uses the same slash insertion, parsing and flag handling as the manufacturing KeyUp. The
    ''' complete expiry date is only checked with Util.ValidarFecha and may lie in the future.
    ''' </summary>
    Private Sub TxtFechaVencimiento_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtFechaVencimiento.KeyUp
        Try
            If Me.PnlVencimiento.Visible Then
                boolValidandoFechas = True

                If e.KeyCode <> 8 And e.KeyCode <> 37 And e.KeyCode <> 39 Then
                    If TxtFechaVencimiento.Text.Length = 2 Or TxtFechaVencimiento.Text.Length = 5 Or TxtFechaVencimiento.Text.Length = 10 Then
                        If (TxtFechaVencimiento.Text.Length = 2 Or TxtFechaVencimiento.Text.Length = 5) And Not TxtFechaVencimiento.Text.EndsWith("/") Then
                            TxtFechaVencimiento.Text = TxtFechaVencimiento.Text & "/"
                            TxtFechaVencimiento.Select(TxtFechaVencimiento.Text.Length, 0)
                        End If
                        numDia = 0 : numMes = 0 : numAnio = 0
                        If TxtFechaVencimiento.Text.Split("/").Length > 0 Then
                            If TxtFechaVencimiento.Text.Split("/")(0) IsNot Nothing Then
                                If Not String.IsNullOrEmpty(TxtFechaVencimiento.Text.Split("/")(0)) Then
                                    numDia = CType(TxtFechaVencimiento.Text.Split("/")(0), Integer)
                                End If
                            End If
                            If TxtFechaVencimiento.Text.Split("/")(1) IsNot Nothing Then
                                If Not String.IsNullOrEmpty(TxtFechaVencimiento.Text.Split("/")(1)) Then
                                    numMes = CType(TxtFechaVencimiento.Text.Split("/")(1), Integer)
                                End If
                            End If
                            If TxtFechaVencimiento.Text.Split("/").Length > 2 Then
                                If Not String.IsNullOrEmpty(TxtFechaVencimiento.Text.Split("/")(2)) Then
                                    If TxtFechaVencimiento.Text.Split("/")(2) IsNot Nothing Then
                                        numAnio = CType(TxtFechaVencimiento.Text.Split("/")(2), Integer)
                                    End If
                                End If
                            End If

                            If numDia <> 0 And numMes <> 0 And numAnio <> 0 Then
                                If Not Util.ValidarFecha(numDia, numMes, numAnio) Then
                                    MessageBox.Show("Es necesario ingresar una fecha de vencimiento valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                                    TxtFechaVencimiento.Focus()
                                    Exit Sub
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Es necesario ingresar una fecha de vencimiento valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            TxtFechaVencimiento.Focus()
        Finally
            boolValidandoFechas = False
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Asks the service for the next LPN code for the current owner and depot, shows it in TxtLpn
    ''' and moves on to the item code. The wait cursor is restored in Finally even when the call
    ''' fails, and the service's exception message is shown.
    ''' </summary>
    Private Sub btnCrearSecuenciaLPN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCrearSecuenciaLPN.Click
        Try
            Cursor.Current = Cursors.WaitCursor
            TxtLpn.Text = DalvodexAMService.getLpnNextCode(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId)
            TxtCodigo.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

#Region "Fechas"

    ''' <summary>
    ''' Rechecks the manufacturing date when the box loses focus, unless a KeyUp or another check is
    ''' already showing a warning. Unlike KeyUp, it runs on any non-empty text, not only at length
    ''' 10. It calls Util.ValidarFecha even when some parts are still 0, so partial text such as
    ''' "07/03/" is passed with year 0.
    ''' </summary>
    Private Sub TxtFechaFabricacion_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFechaFabricacion.LostFocus
        Try
            If Not boolValidandoFechas Then
                If Me.PnlFabricacion.Visible Then
                    If Not String.IsNullOrEmpty(TxtFechaFabricacion.Text) Then
                        numDia = 0 : numMes = 0 : numAnio = 0
                        If TxtFechaFabricacion.Text.Split("/").Length > 0 Then
                            If TxtFechaFabricacion.Text.Split("/")(0) IsNot Nothing Then
                                If Not String.IsNullOrEmpty(TxtFechaFabricacion.Text.Split("/")(0)) Then
                                    numDia = CType(TxtFechaFabricacion.Text.Split("/")(0), Integer)
                                End If
                            End If
                            If TxtFechaFabricacion.Text.Split("/")(1) IsNot Nothing Then
                                If Not String.IsNullOrEmpty(TxtFechaFabricacion.Text.Split("/")(1)) Then
                                    numMes = CType(TxtFechaFabricacion.Text.Split("/")(1), Integer)
                                End If
                            End If
                            If TxtFechaFabricacion.Text.Split("/").Length > 2 Then
                                If Not String.IsNullOrEmpty(TxtFechaFabricacion.Text.Split("/")(2)) Then
                                    If TxtFechaFabricacion.Text.Split("/")(2) IsNot Nothing Then
                                        numAnio = CType(TxtFechaFabricacion.Text.Split("/")(2), Integer)
                                    End If
                                End If
                            End If

                            Try
                                ' Raising the flag before the checks makes any LostFocus caused by
                                ' the MessageBox or Focus calls return at once instead of
                                ' validating again. Finally lowers it on the Exit Sub paths as
                                ' well.
                                boolValidandoFechas = True
                                If Not Util.ValidarFecha(numDia, numMes, numAnio) Then
                                    MessageBox.Show("Es necesario ingresar una fecha de fabricación valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                                    TxtFechaFabricacion.Focus()
                                    Exit Sub
                                End If
                                If CType(numAnio.ToString & "/" & numMes.ToString & "/" & numDia.ToString, Date) > CType(Now.ToString("yyyy/MM/dd"), Date) Then
                                    MessageBox.Show("La fecha de fabricación no puede ser mayor a la fecha actual", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                                    TxtFechaFabricacion.Focus()
                                    Exit Sub
                                End If
                            Catch ex As Exception
                                ' Passes the error to the outer Catch, which shows the warning.
                                ' The inner Finally has already cleared the flag by the time that
                                ' Catch runs.
                                Throw ex
                            Finally
                                boolValidandoFechas = False
                            End Try
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            ' The flag is raised around the MessageBox and Focus calls so the LostFocus events
            ' they cause skip validation. It is lowered once focus is back in the box.
            boolValidandoFechas = True
            MessageBox.Show("Es necesario ingresar una fecha de fabricación valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            TxtFechaFabricacion.Focus()
            boolValidandoFechas = False
        End Try
    End Sub

    Private Sub TxtFechaFabricacion_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtFechaFabricacion.Validating
        Try
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Expiry counterpart of the manufacturing LostFocus, with the same parsing and flag handling.
    ''' Only Util.ValidarFecha is applied; there is no future-date limit.
    ''' </summary>
    Private Sub TxtFechaVencimiento_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFechaVencimiento.LostFocus
        Try
            If Not boolValidandoFechas Then
                If Me.PnlVencimiento.Visible Then
                    If Not String.IsNullOrEmpty(TxtFechaVencimiento.Text) Then
                        numDia = 0 : numMes = 0 : numAnio = 0
                        If TxtFechaVencimiento.Text.Split("/").Length > 0 Then
                            If TxtFechaVencimiento.Text.Split("/")(0) IsNot Nothing Then
                                If Not String.IsNullOrEmpty(TxtFechaVencimiento.Text.Split("/")(0)) Then
                                    numDia = CType(TxtFechaVencimiento.Text.Split("/")(0), Integer)
                                End If
                            End If
                            If TxtFechaVencimiento.Text.Split("/")(1) IsNot Nothing Then
                                If Not String.IsNullOrEmpty(TxtFechaVencimiento.Text.Split("/")(1)) Then
                                    numMes = CType(TxtFechaVencimiento.Text.Split("/")(1), Integer)
                                End If
                            End If
                            If TxtFechaVencimiento.Text.Split("/").Length > 2 Then
                                If Not String.IsNullOrEmpty(TxtFechaVencimiento.Text.Split("/")(2)) Then
                                    If TxtFechaVencimiento.Text.Split("/")(2) IsNot Nothing Then
                                        numAnio = CType(TxtFechaVencimiento.Text.Split("/")(2), Integer)
                                    End If
                                End If
                            End If

                            Try
                                boolValidandoFechas = True
                                If Not Util.ValidarFecha(numDia, numMes, numAnio) Then
                                    MessageBox.Show("Es necesario ingresar una fecha de vencimiento valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                                    TxtFechaVencimiento.Focus()
                                    Exit Sub
                                End If
                            Catch ex As Exception
                                Throw ex
                            Finally
                                boolValidandoFechas = False
                            End Try
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            boolValidandoFechas = True
            MessageBox.Show("Es necesario ingresar una fecha de vencimiento valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            TxtFechaVencimiento.Focus()
            boolValidandoFechas = False
        End Try
    End Sub


#End Region

    ''' <summary>
    ''' On Enter, asks the service for the lot's dates, passing the current owner, depot, ItemId,
    ''' the lot text and the user name. The reply is split on ';': the first part fills the
    ''' manufacturing box and the second fills the expiry box. A reply with no ';' makes Split(1)
    ''' throw, and the Catch shows that exception's message. Both boxes are filled even when their
    ''' panels are hidden.
    ''' </summary>
    Private Sub TxtLote_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtLote.KeyPress
        Try
            If e.KeyChar = vbCr Then
                Dim Value As String = _Definitions.ServiceMobile.sp_batch_info(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, ItemId, TxtLote.Text, _Definitions.ctx.TscUser.UsrName)
                Dim Split As String() = Value.Split(";")
                If Split(0) IsNot Nothing Then
                    TxtFechaFabricacion.Text = Split(0)
                End If
                If Split(1) IsNot Nothing Then
                    TxtFechaVencimiento.Text = Split(1)
                End If

                ' Focus goes to the first visible date box, and that box's LostFocus validates the
                ' loaded date when the user leaves it. Setting Text in code raises no KeyUp, so no
                ' check runs at load time.
                If Me.PnlFabricacion.Visible Then
                    TxtFechaFabricacion.Focus()
                ElseIf Me.PnlVencimiento.Visible Then
                    TxtFechaVencimiento.Focus()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
    ''' <summary>
    ''' Enter in the location box moves to the LPN box only when an LPN is already present;
    ''' otherwise focus stays where it is.
    ''' </summary>
    Private Sub txtUbicacion_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtUbicacion.KeyUp
        Try
            If e.KeyCode = Keys.Enter Then
                If TxtLpn.Text.Trim <> "" Then
                    TxtLpn.Focus()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Picks the location from the task's location list and is refused in offline mode. The list
    ''' form's ShowDialog returns the selected task line. With a line, LocationType becomes "U",
    ''' LocationId becomes the line's location id, its code is shown and focus moves to the LPN box.
    ''' </summary>
    Private Sub btnBuscarUbicacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarUbicacion.Click
        Try
            If _Definitions.WorkOffline Then
                MessageBox.Show(My.Resources.MobileLang.AppResourceUnavailableOffline, My.Resources.MobileLang.AppMsgBoxAlertTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If

            Dim OpenLocations As New InventoryTaskLocationsFrm
            OpenLocations.Initialize(Task, 0)

            Dim Selected As BrireRa.VinInventoryTasklinesVo3SDO = OpenLocations.ShowDialog()


            ' Both an OK result and a non-null selection are required. Any other outcome leaves
            ' the current location, its type and its id unchanged.
            If OpenLocations.DialogResult = Windows.Forms.DialogResult.OK And Selected Is Nothing = False Then
                Dim Rcp As New BrireRa.TlyRackPositionsVOSDO
                Rcp.RcpId = Selected.IntlLocationId
                LocationType = "U"
                LocationId = Selected.IntlLocationId

                TxtUbicacion.Text = Selected.LocationCode

                TxtLpn.Focus()
            End If
            ' Reached after either outcome of the If, so the list form is released whether or not
            ' a location was picked.
            OpenLocations.Dispose()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Delegates to ClearUbicacion, and any exception it raises is shown as an alert.
    ''' </summary>
    Private Sub btnubicacionClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUbicacionClear.Click
        Try
            ClearUbicacion()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user enter a location in an input box. The prompt joins the blank-location message
    ''' and the task notes on separate lines. The box's ShowDialog returns a location object, or
    ''' Nothing, in which case focus returns to TxtUbicacion and the current location is kept.
    ''' </summary>
    Private Sub BtnLocationSelect_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLocationSelect.Click

        Try

            Dim frm As New InputBoxLocationFrm(My.Resources.MobileLang.TinInventoryTaskLineLocationIsBlank _
                                               + ControlChars.Lf + Task.TskNotes, True, False, False)
            Dim location = frm.ShowDialog
            ' The form is disposed right after ShowDialog; only the returned location object is
            ' used afterwards.
            frm.Dispose()

            If location Is Nothing Then
                TxtUbicacion.Focus()
                Exit Sub
            End If

            ' Type and reference come from the chosen location itself, so LocationType can differ
            ' from the fixed "U" set by the list search.
            LocationType = location.LocType
            LocationId = location.LocReference

            TxtUbicacion.Text = location.LocDescription

            'Focus LPN.
            TxtLpn.Focus()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the task detail form. It is created once and kept in _Definitions, so later openings
    ''' reuse the same instance. It is re-initialized on every opening with the task and the current
    ''' LocationId, so it always reflects the location most recently set on this form.
    ''' </summary>
    Private Sub MitVerDetalle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MitVerDetalle.Click

        Try
            If _Definitions._InventoryTaskDetailFrm Is Nothing Then
                _Definitions._InventoryTaskDetailFrm = New InventoryTaskDetailFrm
            End If

            _Definitions._InventoryTaskDetailFrm.Initialize(Task, LocationId)
            _Definitions._InventoryTaskDetailFrm.ShowDialog()

        Catch ex As Exception
            ' Unlike the other handlers here, errors are shown with the bare exception message and
            ' no title or icon.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

End Class
