' Lets an operator receive an inbound LPN on a handheld form: validates the entered code,
' quantities, lot, quality state, dates, weight and dynamic attribute combos, then asks twice for
' confirmation and sends one inbound line to the mobile service. Guardar works in a fixed order.
' It validates first and returns at the first failing field, then builds the serial and attribute
' strings and combines the quantities. GetFormatQty turns that total into the confirmation text,
' and the form is cleared only after the service call returns. LoadControlsVariables adds the
' attribute combo boxes to PnlDetail, and Guardar later reads them back by index.
Imports DalvoDex.Util, LanveTec
Imports DalvoDex.BrireRa
Partial Public Class InboundOrderLpnCodeFrm
    Inherits System.Windows.Forms.Form

#Region "Metodos"

    ''' <summary>
    ''' Guardar Lpn
    ''' </summary>
    Private Sub Guardar()
        Try
            ' The flag stays True for the whole save and is reset in Finally, so it goes back to
            ' False on every early Return as well as on an exception.
            boolValidandoFechas = True

            ' Hidden panels leave these at their defaults: DateTime.MinValue for the dates and 0
            ' for the weight. Those defaults are what createInboundLine receives.
            Dim DateFab As DateTime = Nothing
            Dim DateVen As DateTime = Nothing
            Dim WeigthValue As Decimal = Nothing
            Dim ConfigAttributes As String = String.Empty
            Dim CmbControl As ComboBoxControl = Nothing
            Dim AniFabrica As Integer = 0
            Dim AniMes As Integer = 0
            Dim NumDia As Integer = 0
            Dim AniVence As Integer = 0
            Dim AniMesV As Integer = 0
            Dim NumDiaV As Integer = 0

            ''****************************************************************************************************
            '' 1 - Validamos que se hayan llenado los campos obligatorios
            ''****************************************************************************************************
            If String.IsNullOrEmpty(Me.TxtLpn.Text) Then
                MessageBox.Show("Es necesario ingresar el Lpn", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                Me.TxtLpn.Focus()
                Return
            End If
            If String.IsNullOrEmpty(Me.TxtCodigo.Text) Then
                MessageBox.Show("Es necesario ingresar el código", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                Me.TxtCodigo.Focus()
                Return
            End If

            ' Only one of the two quantity boxes has to be filled, since the check fails only when
            ' both are empty.
            If String.IsNullOrEmpty(Me.txtInboundQty.Text) And String.IsNullOrEmpty(Me.txtAltQty.Text) Then
                MessageBox.Show("Es necesario ingresar la cantidad", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                Me.txtInboundQty.Focus()
                Return
            End If

            'Validate qty diferent from 0
            numInboundQty = CTypeDecimal(Me.txtInboundQty.Text) * UomInboundEachValue
            numAltQty = CTypeDecimal(txtAltQty.Text)

            ' The unscaled sum has to be positive. A negative alternate quantity can cancel a
            ' positive inbound one and be rejected, for example 24 + (-30).
            If numAltQty + numInboundQty <= 0 Then
                MessageBox.Show("La cantidad ingresada no es permitida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                Me.txtInboundQty.Focus()
                Return
            End If

            If Me.PnlLote.Visible = True Then
                If String.IsNullOrEmpty(Me.TxtLote.Text) Then
                    MessageBox.Show("Es necesario ingresar el lote", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                    Me.TxtLote.Focus()
                    Return
                End If
            End If

            If Me.CmbQualityStates.SelectedIndex < 0 Then
                MessageBox.Show("Es necesario seleccionar el estado de calidad", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                Me.CmbQualityStates.Focus()
                Return
            End If

            If Me.PnlFabricacion.Visible Then
                If String.IsNullOrEmpty(Me.TxtFechaFabricacion.Text) Then
                    MessageBox.Show("Es necesario ingresar la fecha de fabricación", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                    Me.TxtFechaFabricacion.Focus()
                    Return
                Else
                    ' The text must split on "/" into at least three parts, and each of the first
                    ' three must be numeric. Any parts after the third are ignored.
                    If Me.TxtFechaFabricacion.Text.Split("/").Length < 3 OrElse Not IsNumeric(Me.TxtFechaFabricacion.Text.Split("/")(0)) Then
                        MessageBox.Show("Es necesario ingresar una fecha de fabricación valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                        Me.TxtFechaFabricacion.Focus()
                        Return
                    End If
                    If Not IsNumeric(Me.TxtFechaFabricacion.Text.Split("/")(1)) Then
                        MessageBox.Show("Es necesario ingresar una fecha de fabricación valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                        Me.TxtFechaFabricacion.Focus()
                        Return
                    End If
                    If Not IsNumeric(Me.TxtFechaFabricacion.Text.Split("/")(2)) Then
                        MessageBox.Show("Es necesario ingresar una fecha de fabricación valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                        Me.TxtFechaFabricacion.Focus()
                        Return
                    End If
                    ' The three parts go to the Integer locals in split order and are passed to
                    ' ValidarFecha in that order. DateFab itself is parsed from the raw text with
                    ' the "dd/MM/yyyy" pattern.
                    AniFabrica = Me.TxtFechaFabricacion.Text.Split("/")(0)
                    AniMes = Me.TxtFechaFabricacion.Text.Split("/")(1)
                    NumDia = Me.TxtFechaFabricacion.Text.Split("/")(2)
                    If ValidarFecha(AniFabrica, AniMes, NumDia) Then
                        DateFab = CTypeDate(TxtFechaFabricacion.Text, "dd/MM/yyyy")
                    Else
                        MessageBox.Show("Es necesario ingresar una fecha de fabricación valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                        Me.TxtFechaFabricacion.Focus()
                        Return
                    End If
                    ' The date is rebuilt from the parts in reverse order (third/second/first) and
                    ' converted with CType. It is then compared with today's date, and a date
                    ' later than today is refused.
                    If CType(NumDia.ToString() & "/" & AniMes.ToString() & "/" & AniFabrica.ToString(), Date) > CType(DateTime.Now.ToString("yyyy/MM/dd"), Date) Then
                        MessageBox.Show("La fecha de fabricación no puede ser mayor a la fecha actual", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                        Me.TxtFechaFabricacion.Focus()
                        Return
                    End If
                End If
            End If

            If Me.PnlVencimiento.Visible Then
                If String.IsNullOrEmpty(Me.TxtFechaVencimiento.Text) Then
                    MessageBox.Show("Es necesario ingresar la fecha de vencimiento", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                    Me.TxtFechaVencimiento.Focus()
                    Return
                Else
                    ' Expiry goes through the same split and numeric checks as manufacture, but it
                    ' has no "not in the future" rule.
                    If Me.TxtFechaVencimiento.Text.Split("/").Length < 3 OrElse Not IsNumeric(Me.TxtFechaVencimiento.Text.Split("/")(0)) Then
                        MessageBox.Show("Es necesario ingresar una fecha de fabricación valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                        Me.TxtFechaVencimiento.Focus()
                        Return
                    End If
                    If Not IsNumeric(Me.TxtFechaVencimiento.Text.Split("/")(1)) Then
                        MessageBox.Show("Es necesario ingresar una fecha de fabricación valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                        Me.TxtFechaVencimiento.Focus()
                        Return
                    End If
                    If Not IsNumeric(Me.TxtFechaVencimiento.Text.Split("/")(2)) Then
                        MessageBox.Show("Es necesario ingresar una fecha de fabricación valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                        Me.TxtFechaVencimiento.Focus()
                        Return
                    End If
                    AniVence = Me.TxtFechaVencimiento.Text.Split("/")(0)
                    AniMesV = Me.TxtFechaVencimiento.Text.Split("/")(1)
                    NumDiaV = Me.TxtFechaVencimiento.Text.Split("/")(2)
                    If ValidarFecha(AniVence, AniMesV, NumDiaV) Then
                        DateVen = CTypeDate(TxtFechaVencimiento.Text, "dd/MM/yyyy")
                    Else
                        MessageBox.Show("Es necesario ingresar una fecha de vencimiento valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                        Me.TxtFechaVencimiento.Focus()
                        Return
                    End If
                End If
            End If

            ' This cross-check runs only when both panels are visible. An expiry equal to the
            ' manufacture date passes, because the comparison is strictly less-than.
            If Me.PnlFabricacion.Visible And Me.PnlVencimiento.Visible Then
                If CType(NumDiaV.ToString() & "/" & AniMesV.ToString() & "/" & AniVence.ToString(), Date) < CType(NumDia.ToString() & "/" & AniMes.ToString() & "/" & AniFabrica.ToString(), Date) Then
                    MessageBox.Show("La fecha de vencimiento debe ser mayor a la de fabricación", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                    Me.TxtFechaVencimiento.Focus()
                    Return
                End If
            End If

            If Me.PnlPeso.Visible Then
                If String.IsNullOrEmpty(Me.TxtPeso.Text) Then
                    MessageBox.Show("Es necesario ingresar el peso", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                    Me.TxtPeso.Focus()
                    Return
                Else
                    ' The weight is converted but not range-checked, so any value CTypeDecimal
                    ' accepts is sent.
                    WeigthValue = CTypeDecimal(Me.TxtPeso.Text)
                End If
            End If


            ' Only children at index 8 and above are read as attribute combos, and each one is
            ' cast to ComboBoxControl. If the panel holds 8 or fewer controls, ConfigAttributes
            ' stays empty.
            If Me.PnlDetail.Controls.Count > 7 Then
                Dim UltimoIndice As Integer = Me.PnlDetail.Controls.Count - 1
                For i = 8 To UltimoIndice
                    CmbControl = Me.PnlDetail.Controls(i)
                    ' A combo flagged Requerido = "Y" blocks the save when nothing is selected.
                    ' Optional combos still add an "Id:" entry, with an empty value.
                    If CmbControl.Requerido = "Y" Then
                        If String.IsNullOrEmpty(CmbControl.Combobox.SelectedValue) Then
                            MessageBox.Show("Es necesario ingresar el " & CmbControl.Nombre & "", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                            CmbControl.Focus()
                            Return
                        End If
                    End If
                    ' A comma is left off only after the last index. For example, three combos
                    ' with Ids A, B, C and values x, y, z give "A:x,B:y,C:z".
                    If UltimoIndice = i Then
                        ConfigAttributes = ConfigAttributes & CmbControl.Id & ":" & Convert.ToString(CmbControl.Combobox.SelectedValue).Trim()
                    Else
                        ConfigAttributes = ConfigAttributes & CmbControl.Id & ":" & Convert.ToString(CmbControl.Combobox.SelectedValue).Trim() & ","
                    End If
                Next
            End If

            If MessageBox.Show("Esta seguro que desea confirmar el LPN", "Confirmación", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

                Dim Serials As String = String.Empty
                ' Serial numbers are joined with "^" and no trailing separator. For example, S1,
                ' S2 gives "S1^S2", and an empty collection gives an empty string.
                For Each serial In Me.SerialNumbers
                    If Serials <> String.Empty Then
                        Serials &= "^"
                    End If
                    Serials &= serial
                Next

                ' The alternate quantity is added unscaled when the handling UoM differs from the
                ' inbound UoM. It is multiplied by MaiPackaging when only the inbound and packing
                ' UoMs differ. When all three UoMs match, it is not added at all. For example, 24
                ' + 5 = 29 in the first case.
                If Me.UomHandlingId <> Me.UomInboundId Then
                    numInboundQty += numAltQty
                ElseIf Me.UomInboundId <> Me.UomPackingId Then
                    numInboundQty += numAltQty * MaiPackaging
                End If

                ' Stops without calling the service when the combined quantity does not convert to
                ' a decimal.
                Dim ConfirmQty As Nullable(Of Decimal) = CTypeNDecimal(numInboundQty)
                If Not ConfirmQty.HasValue Then
                    MessageBox.Show(My.Resources.MobileLang.TinInventoryTaskLineQtyIsBlank, _
                                    My.Resources.MobileLang.AppMsgBoxNotValidAlert, _
                                    MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                    Exit Sub
                End If
                Me.UomPackingDescription = Me.UomPackingDescription
                ' GetFormatQty divides by UomPackingEachValue, so this must be set before the
                ' confirmation text is built on the next line.
                Me.UomPackingEachValue = Me.MaiPackaging

                ' A second confirmation shows the quantity in readable units. Only a Yes on both
                ' dialogs reaches the service call.
                Dim ConfirmMsg As String = String.Format(My.Resources.MobileLang.TinInventoryTaskRcConfirm, GetFormatQty(ConfirmQty))
                If MessageBox.Show(ConfirmMsg, _
                                    My.Resources.MobileLang.AppMsgBoxConfirmTitle, _
                                    MessageBoxButtons.YesNo, _
                                    MessageBoxIcon.Warning, _
                                    MessageBoxDefaultButton.Button1) = DialogResult.Yes Then

                    ' The selected value is converted implicitly to Long, so the combo must be
                    ' bound to numeric ids.
                    Dim QualStsId As Long = Me.CmbQualityStates.SelectedValue
                    ' Owner, depot and user come from the shared context, and the task reference
                    ' id is passed in two argument positions. If this call throws, the form is not
                    ' cleared and the Catch rethrows the exception to the caller.
                    _Definitions.ServiceMobile.createInboundLine(_Definitions.ctx.TmtOwner.OwnId,
                                                                 _Definitions.ctx.TmtDepot.DptId,
                                                                 Task.TskRefId,
                                                                 Me.InOrderId,
                                                                 Me.ItemId,
                                                                 Me.TxtLpn.Text.Trim(),
                                                                 Me.numInboundQty,
                                                                 Me.TxtLote.Text.Trim(),
                                                                 DateFab,
                                                                 DateVen,
                                                                 WeigthValue,
                                                                 Serials,
                                                                 ConfigAttributes,
                                                                 _Definitions.ctx.TscUser.UsrName,
                                                                 QualStsId,
                                                                 Task.TskRefId)
                    MessageBox.Show("Entrada guardada con exito", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                    ClearForm()
                    ClearCodigo()
                    ' The LPN is cleared only when serials were captured, so without serials the
                    ' same LPN stays filled for the next code.
                    If Serials <> String.Empty Then
                        ClearLpn()
                    End If

                End If


            End If

        Catch ex As Exception
            Throw ex
        Finally
            boolValidandoFechas = False
        End Try

    End Sub

    ''' <summary>
    ''' When the handling and inbound UoMs match, the total is shown as a single amount. Otherwise
    ''' it is split into whole packs and the remainder in handling units. For example, 29 with
    ''' UomPackingEachValue 12 gives 2 packs and 5 handling units. The remainder line is shown only
    ''' when it is positive.
    ''' </summary>
    Private Function GetFormatQty(Cantidad As Decimal)
        Dim NumOfPacks As Decimal
        Dim NumOfHandling As Decimal

        Dim msg As String = String.Empty
        If Me.UomHandlingId = Me.UomInboundId Then
            msg = Cantidad & " " & Me.UomHandlingDescription
        Else
            NumOfPacks = Math.Floor(CDbl(Cantidad / Me.UomPackingEachValue))
            NumOfHandling = Cantidad Mod Me.UomPackingEachValue
            msg = vbLf & NumOfPacks & " " & Me.UomPackingDescription.Trim()

            If NumOfHandling > 0 Then
                msg &= vbLf & NumOfHandling & " " & Me.UomHandlingDescription
            End If
        End If
        Return msg
    End Function

    ''' <summary>
    ''' Pressing Enter clears the detail fields before looking up the new code, so values from the
    ''' previous item do not remain. Errors are shown to the user here rather than rethrown.
    ''' </summary>
    Private Sub TxtCodigo_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtCodigo.KeyUp
        Try
            If e.KeyCode = Keys.Enter Then
                Me.ClearForm()
                Me.SearchCodigo()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
#End Region

#Region "Controles Dinamicos"

    ''' <summary>
    ''' Cargar configuraciones
    ''' </summary>
    Private Sub LoadControlsVariables()
        Try
            Dim CmbControl As ComboBoxControl = Nothing
            ' Seven combos are created, named Codigo_0 to Codigo_6. Each one is filled by
            ' LoadDataControls before it is added to PnlDetail. Because each is docked to the top,
            ' the docking layout decides its final position, not the Location value.
            For i = 0 To 6
                CmbControl = New ComboBoxControl
                CmbControl.Nombre = "Codigo_" & i
                CmbControl.Label.Text = CmbControl.Nombre & ":"
                CmbControl.Dock = DockStyle.Top
                LoadDataControls(CmbControl)
                CmbControl.Location = New Point(0, 163 + numPosicionYDefecto)
                PnlDetail.Controls.Add(CmbControl)
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Sub LoadDataControls(ByVal CmbLista As ComboBoxControl)
        Try

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#End Region

End Class
