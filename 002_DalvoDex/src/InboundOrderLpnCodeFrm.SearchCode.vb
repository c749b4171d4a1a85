' Looks up the code typed in TxtCodigo for the current owner, depot and task, and fills the
' inbound-order form from the delimited strings the service returns. The first returned string
' names extra attributes, which become ComboBoxControl fields in PnlDetail, each configured from
' the second string. Every later string is an item line whose fields set the unit-of-measure
' values, labels, quality state and the lot, date, weight and serial panels. Before an item line
' is shown, its regulatory works are fetched, and if any exist the user must accept them in
' RegulatoryInfoFrm or the form is cleared. The method ends by either starting serial scanning or
' enabling MenuItem1 and focusing the quantity box.
Imports DalvoDex.BrireRa
Imports LanveTec
Partial Public Class InboundOrderLpnCodeFrm
    Inherits System.Windows.Forms.Form

#Region "Metodos"
    ''' <summary>
    ''' The separators nest: '|' splits a row into fields, ',' splits the serial-number list in
    ''' field 22, and '~' splits each attribute definition into its parts. Any failure, such as a
    ''' row with too few fields, is caught and shown in a message box.
    ''' </summary>
    Private Sub SearchCodigo()
        Try
            Cursor.Current = Cursors.WaitCursor
            Dim SeparadorPrimario As String = "|"
            Dim SeparadorSecundario As String = ","
            Dim SeparadorTerciario As String = "~"
            Dim datos As String() = Nothing

            ' Returns Nothing when the code matches nothing, which leads to the "does not exist"
            ' alert below. Otherwise index 0 is a header row, and the other rows line up with it
            ' field by field.
            datos = DalvodexAMService.findVinInbOrderLinesByCodeVOCriteria(_Definitions.ctx.TmtOwner.OwnId, _
                                                                        _Definitions.ctx.TmtDepot.DptId, _
                                                                        Task.TskRefId, _
                                                                        Me.TxtCodigo.Text)
            ' Set when a shown item needs serial numbers. It is read after the loop to choose
            ' between ScanSerialCodes and enabling quantity entry.
            Dim Twa As Boolean = False
            ' Reset on every search, so serials from an earlier code never carry over. The list is
            ' shared across all rows, so duplicates between rows are dropped too.
            SerialNumbers = New List(Of String)
            If Not datos Is Nothing Then
                Dim cntl As ComboBoxControl = Nothing
                For i As Integer = 0 To datos.Length - 1
                    Select Case i

                        Case Is = 0
                            ' Fields before index 30 are fixed item columns, and each header name
                            ' from index 30 on becomes one dynamic field. A header with 30 or
                            ' fewer fields creates none.
                            For j As Integer = 30 To datos(i).Split(SeparadorPrimario).Length - 1
                                cntl = New ComboBoxControl
                                cntl.Nombre = datos(i).Split(SeparadorPrimario)(j)
                                cntl.Label.Text = datos(i).Split(SeparadorPrimario)(j) & ":"
                                cntl.Dock = DockStyle.Bottom
                                ' The definition for header field j is field j of row 1, split by
                                ' '~' into id, list id, label value, default value, read-only and
                                ' required, in that order. IIf evaluates both branches, so the
                                ' split runs twice, and an empty part yields 0. A definition with
                                ' fewer than six parts throws and is reported by the Catch.
                                cntl.Id = IIf(String.IsNullOrEmpty(datos(1).Split(SeparadorPrimario)(j).Split(SeparadorTerciario)(0)), 0, datos(1).Split(SeparadorPrimario)(j).Split(SeparadorTerciario)(0))
                                cntl.IdLista = IIf(String.IsNullOrEmpty(datos(1).Split(SeparadorPrimario)(j).Split(SeparadorTerciario)(1)), 0, datos(1).Split(SeparadorPrimario)(j).Split(SeparadorTerciario)(1))
                                cntl.ValorEtiqueta = IIf(String.IsNullOrEmpty(datos(1).Split(SeparadorPrimario)(j).Split(SeparadorTerciario)(2)), 0, datos(1).Split(SeparadorPrimario)(j).Split(SeparadorTerciario)(2))
                                cntl.ValorPorDefecto = IIf(String.IsNullOrEmpty(datos(1).Split(SeparadorPrimario)(j).Split(SeparadorTerciario)(3)), 0, datos(1).Split(SeparadorPrimario)(j).Split(SeparadorTerciario)(3))
                                cntl.SoloLectura = datos(1).Split(SeparadorPrimario)(j).Split(SeparadorTerciario)(4)
                                cntl.Requerido = datos(1).Split(SeparadorPrimario)(j).Split(SeparadorTerciario)(5)
                                ' InitializeField receives the label, the control and the list id;
                                ' the control is then added to PnlDetail, docked to its bottom
                                ' edge.
                                InitializeField(cntl.Label, cntl, cntl.Label.Text, cntl.IdLista)
                                PnlDetail.Controls.Add(cntl)
                            Next
                            Exit Select
                        Case Else
                            ' Every row except row 0 lands here, including row 1, which also
                            ' supplied the attribute definitions above. ItemLine keeps the whole
                            ' split row, and ItemId is field 1, used for the regulatory lookup.
                            ItemLine = datos(i).Split(SeparadorPrimario)
                            ItemId = datos(i).Split(SeparadorPrimario)(1)
                            Dim regulatory() As VmtIteminboundWorksVo1SDO = Me.RegulatoryDao.findVmtIteminboundWorksVo1Criteria(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, ItemId)
                            Dim RegulatoryInfo As String = String.Empty
                            If Not regulatory Is Nothing Then
                                For Each Row As VmtIteminboundWorksVo1SDO In regulatory
                                    ' Each regulatory work becomes one "- name" line ending in CR
                                    ' LF. A result of Nothing or an empty result leaves the text
                                    ' empty, which means no confirmation is needed.
                                    RegulatoryInfo &= "- " & Row.IwkName & Chr(13) & Chr(10)
                                Next
                            End If
                            ' Field map used below: 2 SKU, 4 description, 6-7 handling UoM, 8-10
                            ' inbound UoM and its each value, 11 quality state, 13-20 flag/value
                            ' pairs for lot, manufacture date, expiry date and weight, 21 serial
                            ' flag, 22 serial list, 25 quantity, 26-27 packing UoM, 28 packaging,
                            ' 29 EAN code.
                            If String.IsNullOrEmpty(RegulatoryInfo) Then
                                Me.PnlEncabezadoMaterial.Visible = True
                                UomHandlingId = datos(i).Split(SeparadorPrimario)(6)
                                UomHandlingDescription = datos(i).Split(SeparadorPrimario)(7)
                                UomInboundId = datos(i).Split(SeparadorPrimario)(8)
                                UomInboundDescription = datos(i).Split(SeparadorPrimario)(9)
                                UomInboundEachValue = datos(i).Split(SeparadorPrimario)(10)
                                UomPackingId = datos(i).Split(SeparadorPrimario)(26)
                                UomPackingDescription = datos(i).Split(SeparadorPrimario)(27)
                                MaiPackaging = datos(i).Split(SeparadorPrimario)(28)
                                Me.LblSku.Text = datos(i).Split(SeparadorPrimario)(2)
                                ItemSku2 = datos(i).Split(SeparadorPrimario)(2)
                                Me.TxtDescripcion.Text = datos(i).Split(SeparadorPrimario)(4)
                                Me.txtInboundQty.Text = datos(i).Split(SeparadorPrimario)(25)
                                Me.LblUoM.Text = datos(i).Split(SeparadorPrimario)(9).Trim
                                Me.TxtLote.Text = datos(i).Split(SeparadorPrimario)(14)
                                Me.TxtFechaFabricacion.Text = datos(i).Split(SeparadorPrimario)(16)
                                Me.TxtFechaVencimiento.Text = datos(i).Split(SeparadorPrimario)(18)
                                Me.TxtPeso.Text = datos(i).Split(SeparadorPrimario)(20)

                                ' A handling unit that differs from the inbound unit only relabels
                                ' LblAltUom. The secondary-unit panels open only when handling
                                ' equals inbound but packing differs, and when all three match,
                                ' the alt-quantity button is hidden. Example: handling 5, inbound
                                ' 5 and packing 7 show the packing description together with the
                                ' panels.
                                If Not UomHandlingId = UomInboundId Then
                                    Me.LblAltUom.Text = UomHandlingDescription
                                ElseIf Not UomInboundId = UomPackingId Then
                                    Me.LblAltUom.Text = UomPackingDescription
                                    Me.PnlUnidadSecundaria.Visible = True
                                    Me.LblAltUom.Visible = True
                                    Me.pnlAltQty.Visible = True
                                Else
                                    Me.btnPanelAltQty.Visible = False
                                End If


                                Me.pnlEstado.Visible = True

                                MaiLot = datos(i).Split(SeparadorPrimario)(13)
                                MaiCreatedDate = datos(i).Split(SeparadorPrimario)(15)
                                MaiExpiryDate = datos(i).Split(SeparadorPrimario)(17)
                                MaiWeighing = datos(i).Split(SeparadorPrimario)(19)
                                EanCode = datos(i).Split(SeparadorPrimario)(29)

                                ' Each "Y" flag reveals its panel, and any other value leaves the
                                ' panel as it was, since nothing in this method hides a panel
                                ' again.
                                If MaiLot = "Y" Then Me.PnlLote.Visible = True
                                If MaiCreatedDate = "Y" Then Me.PnlFabricacion.Visible = True
                                If MaiExpiryDate = "Y" Then Me.PnlVencimiento.Visible = True
                                If MaiWeighing = "Y" Then Me.PnlPeso.Visible = True
                                Dim QualityStateId As Int64?
                                ' An empty field leaves the combo's selection unchanged. A
                                ' non-numeric value makes CLng throw, which ends the search
                                ' through the Catch.
                                If datos(i).Split(SeparadorPrimario)(11) <> String.Empty Then
                                    'Estado de Calidad
                                    QualityStateId = CLng(datos(i).Split(SeparadorPrimario)(11))
                                    Me.CmbQualityStates.SelectedValue = QualityStateId
                                End If

                                MaiSerialNumber = datos(i).Split(SeparadorPrimario)(21)
                                ' For serialized items the quantity can't be typed: it is cleared
                                ' and then set from the distinct non-empty serials in field 22.
                                ' Example: "A,B,,A" gives A and B, so the quantity shows 2.
                                ' lnkCantidad replaces LblCantidad as the visible quantity
                                ' caption.
                                If MaiSerialNumber = "Y" Then
                                    Twa = True
                                    Me.txtInboundQty.ReadOnly = True
                                    Me.lnkCantidad.Visible = True
                                    Me.lnkCantidad.BringToFront()
                                    Me.LblCantidad.Visible = False
                                    Me.txtInboundQty.Text = ""
                                    Me.txtAltQty.Text = ""
                                    Dim Lns() As String = datos(i).Split(SeparadorPrimario)(22).Split(SeparadorSecundario)
                                    ' Split always returns at least one element, so this branch
                                    ' runs even when field 22 is empty. The quantity then shows
                                    ' how many serials the shared list holds so far, which can be
                                    ' 0.
                                    If Lns.Length > 0 Then
                                        For Each SerialNumber As String In Lns
                                            If Not String.IsNullOrEmpty(SerialNumber) Then
                                                If Not SerialNumbers.Contains(SerialNumber) Then
                                                    SerialNumbers.Add(SerialNumber)
                                                End If
                                            End If
                                        Next
                                        Me.txtInboundQty.Text = SerialNumbers.Count
                                    End If
                                Else
                                    Me.txtInboundQty.ReadOnly = False
                                    Me.LblCantidad.Visible = True
                                    Me.LblCantidad.BringToFront()
                                    Me.lnkCantidad.Visible = False
                                End If
                            Else
                                ' The wait cursor is dropped while the user reads the regulatory
                                ' dialog, and it is restored only if they accept.
                                Cursor.Current = Cursors.Default
                                Dim Info As New RegulatoryInfoFrm(RegulatoryInfo, Task)
                                If Info.ShowDialog = Windows.Forms.DialogResult.OK Then
                                    Cursor.Current = Cursors.WaitCursor
                                    Me.PnlEncabezadoMaterial.Visible = True
                                    ' Same population as the branch without regulatory works,
                                    ' except that ItemSku2 and the Twa flag are not set here.
                                    UomHandlingId = datos(i).Split(SeparadorPrimario)(6)
                                    UomHandlingDescription = datos(i).Split(SeparadorPrimario)(7)
                                    UomInboundId = datos(i).Split(SeparadorPrimario)(8)
                                    UomInboundDescription = datos(i).Split(SeparadorPrimario)(9)
                                    UomInboundEachValue = datos(i).Split(SeparadorPrimario)(10)
                                    UomPackingId = datos(i).Split(SeparadorPrimario)(26)
                                    UomPackingDescription = datos(i).Split(SeparadorPrimario)(27)
                                    MaiPackaging = datos(i).Split(SeparadorPrimario)(28)
                                    Me.LblSku.Text = datos(i).Split(SeparadorPrimario)(2)
                                    Me.TxtDescripcion.Text = datos(i).Split(SeparadorPrimario)(4)
                                    Me.txtInboundQty.Text = datos(i).Split(SeparadorPrimario)(25)
                                    Me.LblUoM.Text = datos(i).Split(SeparadorPrimario)(9).Trim
                                    Me.TxtLote.Text = datos(i).Split(SeparadorPrimario)(14)
                                    Me.TxtFechaFabricacion.Text = datos(i).Split(SeparadorPrimario)(16)
                                    Me.TxtFechaVencimiento.Text = datos(i).Split(SeparadorPrimario)(18)
                                    Me.TxtPeso.Text = datos(i).Split(SeparadorPrimario)(20)

                                    If Not UomHandlingId = UomInboundId Then
                                        Me.LblAltUom.Text = UomHandlingDescription
                                    ElseIf Not UomInboundId = UomPackingId Then
                                        Me.LblAltUom.Text = UomPackingDescription
                                        Me.PnlUnidadSecundaria.Visible = True
                                        Me.LblAltUom.Visible = True
                                        Me.pnlAltQty.Visible = True
                                    Else
                                        Me.btnPanelAltQty.Visible = False
                                    End If


                                    Me.pnlEstado.Visible = True

                                    MaiLot = datos(i).Split(SeparadorPrimario)(13)
                                    MaiCreatedDate = datos(i).Split(SeparadorPrimario)(15)
                                    MaiExpiryDate = datos(i).Split(SeparadorPrimario)(17)
                                    MaiWeighing = datos(i).Split(SeparadorPrimario)(19)
                                    EanCode = datos(i).Split(SeparadorPrimario)(29)

                                    If MaiLot = "Y" Then Me.PnlLote.Visible = True
                                    If MaiCreatedDate = "Y" Then Me.PnlFabricacion.Visible = True
                                    If MaiExpiryDate = "Y" Then Me.PnlVencimiento.Visible = True
                                    If MaiWeighing = "Y" Then Me.PnlPeso.Visible = True
                                    Dim QualityStateId As Int64?
                                    If datos(i).Split(SeparadorPrimario)(11) <> String.Empty Then
                                        'Estado de Calidad
                                        QualityStateId = CLng(datos(i).Split(SeparadorPrimario)(11))
                                        Me.CmbQualityStates.SelectedValue = QualityStateId
                                    End If

                                    MaiSerialNumber = datos(i).Split(SeparadorPrimario)(21)
                                    ' Same serial handling as above: the typed quantity is locked
                                    ' and replaced by the count of distinct non-empty serials from
                                    ' field 22.
                                    If MaiSerialNumber = "Y" Then
                                        Me.txtInboundQty.ReadOnly = True
                                        Me.lnkCantidad.Visible = True
                                        Me.lnkCantidad.BringToFront()
                                        Me.LblCantidad.Visible = False
                                        Me.txtInboundQty.Text = ""
                                        Me.txtAltQty.Text = ""
                                        Dim Lns() As String = datos(i).Split(SeparadorPrimario)(22).Split(SeparadorSecundario)
                                        If Lns.Length > 0 Then
                                            For Each SerialNumber As String In Lns
                                                If Not String.IsNullOrEmpty(SerialNumber) Then
                                                    If Not SerialNumbers.Contains(SerialNumber) Then
                                                        SerialNumbers.Add(SerialNumber)
                                                    End If
                                                End If
                                            Next
                                            Me.txtInboundQty.Text = SerialNumbers.Count
                                        End If
                                    Else
                                        Me.txtInboundQty.ReadOnly = False
                                        Me.LblCantidad.Visible = True
                                        Me.LblCantidad.BringToFront()
                                        Me.lnkCantidad.Visible = False
                                    End If
                                Else
                                    ' Declining the dialog discards the item: the code box and
                                    ' form are cleared, and focus returns to the code box for a
                                    ' new scan. Later rows are still processed by the loop.
                                    Me.TxtCodigo.Text = String.Empty
                                    ClearForm()
                                    Me.TxtCodigo.Focus()
                                End If

                            End If

                    End Select

                Next

                Cursor.Current = Cursors.Default
                ' This choice is made only after all rows are processed. Otherwise MenuItem1 is
                ' enabled and the quantity box is focused for entry; an empty array also reaches
                ' this point.
                If Twa Then
                    ScanSerialCodes()
                Else
                    Me.MenuItem1.Enabled = True
                    Me.txtInboundQty.Focus()
                End If

            Else
                ' Reached only when the service returned Nothing.
                MessageBox.Show("El código ingresado no existe", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            ' The exception message is shown as is. Finally restores the default cursor on every
            ' path, including after the dialog and message boxes return.
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Sub
#End Region


End Class
