' Looks up an item by the code typed in TxtCodigo for an inventory task and fills the item panels
' from the service's pipe-delimited records. It also builds one combo control per dynamic item
' attribute and handles back navigation, container (LPN) closing, task completion and
' serial-number capture. SearchCodigo drives the flow: it reads the records, calls InitializeField
' for each attribute combo, and then either opens ScanSerialCodes for serialized items or enables
' code scanning and focuses the quantity. SerialNumbers is shared state: SearchCodigo resets and
' seeds it, ScanSerialCodes replaces it, and txtQty shows its count. The back, close-container and
' finish-task actions raise boolValidandoFechas while they run and clear it in Finally.
Partial Public Class InventoryTask3Frm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Record 0 of the service result is a header whose fields from index 25 on name the item
    ''' attributes. The later records carry item data at fixed field positions, and the attribute
    ''' values are taken from record 1. A Nothing result shows the not-found warning, and any
    ''' exception is shown with its message after the wait cursor is reset.
    ''' </summary>
    Private Sub SearchCodigo()
        Try
            Cursor.Current = Cursors.WaitCursor
            Dim separador1 As String = "|"
            Dim separador2 As String = "~"
            Dim separador3 As String = ","

            ' The lookup is scoped to the current owner and depot from the shared context.
            Dim ITList() As String = DalvodexAMService.findItemsByCodeVOCriteria(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, TxtCodigo.Text)
            Dim boolSeleccionarMuchosSeriales As Boolean = False
            ' Each search starts with an empty serial list, so serials of a previous item are not
            ' carried over.
            SerialNumbers = New List(Of String)
            If (Not ITList Is Nothing) Then

                Dim lblAttrib As LanveTec.ComboBoxControl = Nothing
                For I As Integer = 0 To ITList.Length - 1
                    If (I = 0) Then
                        ' Only header fields from index 25 onward are attributes; for example, a
                        ' 28-field header yields three combo controls, for positions 25, 26 and
                        ' 27.
                        For Loto As Integer = 25 To ITList(I).Split(separador1).Length - 1
                            lblAttrib = New LanveTec.ComboBoxControl
                            lblAttrib.Nombre = ITList(I).Split(separador1)(Loto)
                            lblAttrib.Label.Text = ITList(I).Split(separador1)(Loto) & ":"
                            lblAttrib.Dock = DockStyle.Top
                            ' Each attribute value in record 1 is a tilde-separated group: id,
                            ' list id, label value, default value, read-only flag and required
                            ' flag. Empty parts among the first four become 0.
                            lblAttrib.Id = IIf(String.IsNullOrEmpty(ITList(1).Split(separador1)(Loto).Split(separador2)(0)), 0, ITList(1).Split(separador1)(Loto).Split(separador2)(0))
                            lblAttrib.IdLista = IIf(String.IsNullOrEmpty(ITList(1).Split(separador1)(Loto).Split(separador2)(1)), 0, ITList(1).Split(separador1)(Loto).Split(separador2)(1))
                            lblAttrib.ValorEtiqueta = IIf(String.IsNullOrEmpty(ITList(1).Split(separador1)(Loto).Split(separador2)(2)), 0, ITList(1).Split(separador1)(Loto).Split(separador2)(2))
                            lblAttrib.ValorPorDefecto = IIf(String.IsNullOrEmpty(ITList(1).Split(separador1)(Loto).Split(separador2)(3)), 0, ITList(1).Split(separador1)(Loto).Split(separador2)(3))
                            lblAttrib.SoloLectura = ITList(1).Split(separador1)(Loto).Split(separador2)(4)
                            lblAttrib.Requerido = ITList(1).Split(separador1)(Loto).Split(separador2)(5)
                            ' InitializeField binds the list values and the selection before the
                            ' control is added to the detail panel.
                            InitializeField(lblAttrib.Label, lblAttrib, lblAttrib.Label.Text, lblAttrib.IdLista)
                            PnlDetail.Controls.Add(lblAttrib)
                        Next
                    Else
                        ' Data record positions are fixed: 0 id, 1 and 2 SKUs, 3 description, 5 to
                        ' 9 handling and inbound units, 12 to 19 flag/value pairs for lot,
                        ' manufacture date, expiry and weight, 20 and 21 serial flag and serial
                        ' list, 22 to 24 packing unit and packaging. With several data records,
                        ' the last one's values remain.
                        ItemLine = ITList(I).Split(separador1)
                        ItemId = ITList(I).Split(separador1)(0)
                        PnlDetail.Visible = True
                        PnlEncabezadoMaterial.Visible = True
                        UomHandlingId = ITList(I).Split(separador1)(5)
                        UomHandlingDescription = ITList(I).Split(separador1)(6)
                        UomInboundId = ITList(I).Split(separador1)(7)
                        UomInboundDescription = ITList(I).Split(separador1)(8)
                        UomInboundEachValue = ITList(I).Split(separador1)(9)
                        UomPackingId = ITList(I).Split(separador1)(22)
                        UomPackingDescription = ITList(I).Split(separador1)(23)
                        MaiPackaging = ITList(I).Split(separador1)(24)

                        LblSku.Text = ITList(I).Split(separador1)(1)
                        ItemSku2 = ITList(I).Split(separador1)(2)
                        TxtDescripcion.Text = ITList(I).Split(separador1)(3)
                        ' The unit label shows the inbound unit description (index 8), trimmed.
                        LblUom.Text = ITList(I).Split(separador1)(8).Trim()
                        TxtLote.Text = ITList(I).Split(separador1)(13)
                        TxtFechaFabricacion.Text = ITList(I).Split(separador1)(15)
                        TxtFechaVencimiento.Text = ITList(I).Split(separador1)(17)
                        TxtPeso.Text = ITList(I).Split(separador1)(19)

                        ' The handling unit takes precedence: if it differs from the inbound unit,
                        ' its description becomes the alternate unit; otherwise a differing
                        ' packing unit is shown. For example, handling = inbound = 1 and packing =
                        ' 2 shows the packing description.
                        If UomHandlingId <> UomInboundId Then
                            'si es diferente la original y la 
                            LblAltUom.Text = UomHandlingDescription
                            PnlUnidadSecundaria.Visible = True
                        ElseIf UomInboundId <> UomPackingId Then
                            LblAltUom.Text = UomPackingDescription
                            PnlUnidadSecundaria.Visible = True
                        End If
                        ' The alternate-quantity button is hidden only when all three units match.
                        If UomHandlingId = UomInboundId And UomHandlingId = UomPackingId Then
                            btnPanelAltQty.Visible = False
                        Else
                            btnPanelAltQty.Visible = True
                        End If
                        pnlEstado.Visible = True

                        ' A "Y" flag reveals each optional panel; this method only shows these
                        ' panels and does not hide them.
                        If ITList(I).Split(separador1)(12) = "Y" Then
                            PnlLote.Visible = True
                        End If

                        If ITList(I).Split(separador1)(14) = "Y" Then
                            PnlFabricacion.Visible = True
                        End If

                        If ITList(I).Split(separador1)(16) = "Y" Then
                            PnlVencimiento.Visible = True
                        End If


                        If ITList(I).Split(separador1)(18) = "Y" Then
                            PnlPeso.Visible = True
                        End If


                        ' For serialized items the quantity becomes read-only and derived from the
                        ' serial count, and the link label replaces the static quantity label.
                        If ITList(I).Split(separador1)(20) = "Y" Then
                            boolSeleccionarMuchosSeriales = True
                            txtQty.ReadOnly = True
                            LnkCantidad.Visible = True
                            LnkCantidad.BringToFront()
                            LblCantidad.Visible = False
                            txtQty.Text = ""
                            ' Preloaded serials are comma-separated and empty entries are skipped,
                            ' so "A,B," gives a quantity of 2.
                            Dim arrSeriale As String() = ITList(I).Split(separador1)(21).Split(separador3)
                            If arrSeriale.Length > 0 Then
                                For Each strserial As String In arrSeriale
                                    If Not String.IsNullOrEmpty(strserial) Then
                                        SerialNumbers.Add(strserial)
                                    End If
                                Next
                                txtQty.Text = SerialNumbers.Count
                            End If

                        Else
                            txtQty.ReadOnly = False
                            LblCantidad.Visible = True
                            LblCantidad.BringToFront()
                            LnkCantidad.Visible = False
                        End If
                    End If

                Next
                ' The cursor is reset before a modal dialog may open.
                Cursor.Current = Cursors.Default
                ' Serialized items go straight to the serial capture dialog; other items enable
                ' scanning and focus quantity entry.
                If boolSeleccionarMuchosSeriales Then
                    ScanSerialCodes()
                Else
                    MitScanCodes.Enabled = True
                    txtQty.Focus()
                End If
            Else
                MessageBox.Show("El código ingresado no existe", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Loads the values of the attribute's list into AttrubuteLists once per list id, so later
    ''' attributes sharing that list reuse the cached array instead of calling the service again. It
    ''' then binds the combo, selects the stored value and applies the read-only flag.
    ''' </summary>
    Private Sub InitializeField(ByRef LblField As Label, ByRef CmbField As LanveTec.ComboBoxControl, ByVal FieldLabel As String, ByVal FieldListId As Long?)
        LblField.Text = FieldLabel

        If Not AttrubuteLists.ContainsKey(FieldListId.Value) Then
            AttrubuteLists(FieldListId) = _Definitions.ServiceMobile.TmtItemlistValuesGetByList(FieldListId.Value)
        End If
        Dim Valores As BrireRa.TmtItemlistValuesVOSDO() = AttrubuteLists(FieldListId.Value)

        ' Items display IlvDescription and are selected by IlvId, so the stored label or default
        ' value must be an IlvId.
        CmbField.Combobox.DataSource = Valores.ToArray()
        CmbField.Combobox.DisplayMember = "IlvDescription"
        CmbField.Combobox.ValueMember = "IlvId"

        'obtiene el valor correspondiente a la lista 
        If CmbField.ValorEtiqueta Then
            CmbField.Combobox.SelectedValue = CmbField.ValorEtiqueta
        ElseIf CmbField.ValorPorDefecto Then
            CmbField.Combobox.SelectedValue = CmbField.ValorPorDefecto
        End If

        ' Only the exact flag "Y" disables the combo.
        If CmbField.SoloLectura = "Y" Then
            CmbField.Combobox.Enabled = False
        End If

        CmbField.Visible = True
    End Sub

    Private Sub MitAtras_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MitAtras.Click
        Try
            ' The flag stays raised only while BackForm_Action runs; Finally clears it even when
            ' an error is shown.
            boolValidandoFechas = True
            BackForm_Action(True)
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        Finally
            boolValidandoFechas = False
        End Try
    End Sub
    Private Sub MitCerrarLpn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            CerrarLpn()
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the current container only when an LPN is entered, the user confirms (No is the
    ''' default button) and a location is chosen. Cancelling the location dialog returns Nothing and
    ''' leaves the form unchanged. Errors reset the cursor and are rethrown to the caller, which
    ''' displays them.
    ''' </summary>
    Private Sub CerrarLpn()
        Try
            boolValidandoFechas = True
            If (Not String.IsNullOrEmpty(TxtLpn.Text)) Then
                If MessageBox.Show(My.Resources.MobileLang.AppCloseContainerQuestionMessage, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

                    ' The prompt combines the confirmation text with the task notes on a new line.
                    Dim locationdialog As New InputBoxLocationFrm(String.Concat(My.Resources.MobileLang.InboundOrderFrmOrderLocationConfirm, ControlChars.Lf, Task.TskNotes), False, True, True)
                    Dim selectedLocation As BrireRa.VlyLocationsVo1SDO = locationdialog.ShowDialog()
                    locationdialog.Dispose()

                    If (selectedLocation IsNot Nothing) Then
                        Dim locationType As String = selectedLocation.LocType
                        Dim location As Long = selectedLocation.LocReference

                        Cursor.Current = Cursors.WaitCursor
                        ' The service closes the container at the chosen location type and
                        ' reference and records the current user.
                        _Definitions.ServiceMobile.CloseInboundTaskContainer(_Definitions.ctx.TmtOwner.OwnId, _
                                                                              _Definitions.ctx.TmtDepot.DptId, _
                                                                              Task.TskId, _
                                                                              TxtLpn.Text, _
                                                                              locationType, _
                                                                              location, _
                                                                              _Definitions.ctx.TscUser.UsrName)

                        ' Clearing happens only after the service call succeeds, so a failed close
                        ' keeps the entered data for a retry.
                        ClearForm() : ClearLpn() : ClearUbicacion()
                        TxtLpn.Focus()
                    End If

                End If
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            Throw ex
        Finally
            boolValidandoFechas = False
            Cursor.Current = Cursors.Default
        End Try
    End Sub


    ''' <summary>
    ''' Completion is delegated to the parent form, which must be one of the two task list types
    ''' checked below. The form returns to its parent only when CompleteTask reports True. Errors
    ''' are only written to debug output, so a failure leaves the user on this form with no message.
    ''' </summary>
    Private Sub MitFinalizarTarea_Click(sender As Object, e As EventArgs)
        Try
            boolValidandoFechas = True

            If (MessageBox.Show(My.Resources.MobileLang.TasksFrmCompleteTaskQuestionMessage, _
                                    My.Resources.MobileLang.AppMsgBoxConfirmTitle, _
                                    MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                                    MessageBoxDefaultButton.Button2) = DialogResult.Yes) Then

                If (TypeOf _FrmPadre Is RecepcionTareasPorDocumentoFrm) Then
                    If CType(_FrmPadre, RecepcionTareasPorDocumentoFrm).CompleteTask(Task) = True Then
                        BackForm_Action(False)
                    End If
                End If

                If (TypeOf _FrmPadre Is TasksFrm) Then
                    If CType(_FrmPadre, TasksFrm).CompleteTask(Task) = True Then
                        BackForm_Action(False)
                    End If
                End If

            End If
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        Finally
            boolValidandoFechas = False
        End Try
    End Sub

    Private Sub LinkLabel1_Click(sender As Object, e As EventArgs) Handles LnkCantidad.Click
        Try
            ScanSerialCodes()
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Passes the current serials to the capture dialog, whose ShowDialog returns the edited list.
    ''' Only an OK result replaces SerialNumbers and updates the quantity, so cancelling keeps the
    ''' previous serials.
    ''' </summary>
    Private Sub ScanSerialCodes()
        Dim frm As New InboundOrderSerialNumbersFrm(SerialNumbers, _Definitions.SchemaInfoSN, LblSku.Text, Nothing, TxtCodigo.Text)
        Dim serials As List(Of String) = frm.ShowDialog()
        If (frm.DialogResult = DialogResult.OK) Then
            SerialNumbers = serials
            txtQty.Text = SerialNumbers.Count
        End If
        frm.Dispose()
    End Sub

    Private Sub TxtFechaFabricacion_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtFechaFabricacion.KeyPress
        ' Converting the CrLf string to Char keeps its first character, the carriage return, so
        ' Enter moves focus to the expiry date field.
        If CStr(e.KeyChar) = CType(ControlChars.CrLf, Char) Then
            TxtFechaVencimiento.Focus()
        End If
    End Sub

End Class
