' Drives a counting screen for one inventory task. The service returns the current task line as a
' ';'-separated string, and SetTaskLocationContent unpacks it into the location header, a
' DataTable of records and a ListView, which Filter rebuilds from that table. Records are shown
' either as the list (PnlLpn) or one at a time in the form panel (pnlForm), whose position lives
' in CurrentTaskLineIndex and is driven by InitView, LoadViewForm and the range buttons. Showing
' or selecting a record calls LoadUnits, which fills shared unit fields; MitAceptar_Click later
' uses them to convert the entered quantities, sends a count to the service and reloads the line.
' boolLoading keeps the empty-location check boxes from calling the service while the screen is
' filled, and boolSave tells InitView to keep the record index during the reload after a save.
Imports DalvoDex.BrireRa

Public Class InventoryTask4Frm

#Region "Declaraciones"

    ''' <summary>
    ''' Task passed to Initialize; its TskRefId keys every line request to the service, and its
    ''' TskId goes into the title and into each count.
    ''' </summary>
    Private Task As VmtTasksVo1SDO
    ''' <summary>
    ''' Id of the loaded task line (field 0 of the line string), sent to the service when the
    ''' empty-location flag changes.
    ''' </summary>
    Private InventoryTaskLineId As Long
    Private EstimateRowCount As Long

    Private strNombreColumna As String = ""
    Private numUnidadBase As Integer = 7 'TODAS LAS COLUMNAS
    Private numCantidadSeleccionada As Integer = 0

    ''' <summary>
    ''' Location of the loaded line (field 1), passed to the add and detail dialogs and to each
    ''' count.
    ''' </summary>
    Private LocationId As Long = 0
    ''' <summary>
    ''' Every record of the loaded line, with one String column per header; Filter copies matching
    ''' rows into ListView1, so the list only ever holds rows taken from here.
    ''' </summary>
    Private dtData As New DataTable
    ''' <summary>
    ''' Text matched by Filter. It is updated only when Enter is pressed in txtFilter, so choosing
    ''' another column alone does not refilter.
    ''' </summary>
    Private strFilterValue As String = String.Empty

    ''' <summary>
    ''' Which panel is showing: Form is pnlForm with one record at a time, and View is PnlLpn with
    ''' the list. MitAceptar_Click takes the record from a different place for each.
    ''' </summary>
    Private CurrentViewType As ViewTypes
    Enum ViewTypes
        Form = 0
        View = 1
    End Enum
    ''' <summary>
    ''' Unit fields of the record last passed to LoadUnits. MaiPackaging and UomInboundEachValue are
    ''' overwritten only when the record has a value, so a blank keeps the previous record's number.
    ''' </summary>
    Private MaiPackaging As Decimal = Nothing
    Private UomHandlingId As String = String.Empty
    Private UomHandlingDescription As String = String.Empty
    Private UomInboundId As String = String.Empty
    Private UomInboundDescription As String = String.Empty
    Private UomInboundEachValue As Decimal = Nothing
    Private UomPackingId As String = String.Empty
    Private UomPackingDescription As String = String.Empty
    Private UomPackingEachValue As Decimal = Nothing
    ''' <summary>
    ''' Empty-location flag of the loaded line (field 5); "Y" ticks both check boxes.
    ''' </summary>
    Private LocationEmty As String = String.Empty

    ''' <summary>
    ''' True while the screen is filled from code, so chkLocationEmty_CheckStateChanged ignores the
    ''' check-box changes this causes; it starts True so nothing reaches the service before the
    ''' first load.
    ''' </summary>
    Private boolLoading As Boolean = True
#End Region


#Region "Eventos del formulario"

    ''' <summary>
    ''' Starts with the Form view type, so the first btnChangeView click switches to the list panel.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        SetResources()

        Me.CurrentViewType = InventoryTask4Frm.ViewTypes.Form
    End Sub

    ''' <summary>
    ''' Does not call the base implementation, so the form's background is never erased before
    ''' painting.
    ''' </summary>
    Protected Overrides Sub OnPaintBackground(ByVal e As System.Windows.Forms.PaintEventArgs)
    End Sub

    Private Sub SetResources()

        Me.Text = My.Resources.MobileLang.AppName
        LblTitle.Text = My.Resources.MobileLang.InventoryFrmTitleLbl

    End Sub

    ''' <summary>
    ''' Loads whatever line the service reports as current for this task and user. Pass True on
    ''' first show so the filter combo goes back to its first entry. Callers that reload after a
    ''' dialog or a save pass False, which keeps the chosen filter column and value for Filter to
    ''' apply again.
    ''' </summary>
    Public Sub Initialize(ByVal Task As VmtTasksVo1SDO, ByVal Initialize As Boolean)

        Try

            Me.LblCurrentUser.Text = _Definitions.ctx.TscUser.UsrName
            Me.Task = Task

            Me.LblTitle.Text = My.Resources.MobileLang.InventoryFrmTitleLbl & " [" & Task.TskId & "]"

            Me.ClearForm()

            ' The service returns the line as a ';'-separated string; SetTaskLocationContent
            ' describes its fields.
            Dim Args As String = _Definitions.ServiceMobile.currentInventoryTaskLine(Me.Task.TskRefId, _Definitions.ctx.TscUser.UsrName)
            SetTaskLocationContent(Args)

            If Initialize Then
                ' Changing the index raises cmbFilter_SelectedIndexChanged, which clears the
                ' filter text and reruns Filter; if the index is already 0, no event is raised.
                Me.cmbFilter.SelectedIndex = 0
            End If

            txtQty.Text = ""
            txtAltQty.Text = ""

            txtPeso.Enabled = False

            txtQty.Focus()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#End Region


#Region "Eventos Des/Habilitados"

    ''' <summary>
    ''' Fields of the last line string; they are kept because the check-box handler reads field 7
    ''' later to decide whether pnlQty shows.
    ''' </summary>
    Dim _aValue As String()


    ''' <summary>
    ''' Unpacks one line string with these fields: 0 line id, 1 location id, 2 location text, 3
    ''' position (blank on first load), 4 line count, 5 empty flag, 6 column headers as "name,width"
    ''' entries joined by '^', and 7 records joined by '|' with their fields joined by '^'. A
    ''' Nothing argument leaves everything as it was, and the Finally block still runs.
    ''' </summary>
    Public Sub SetTaskLocationContent(ByVal args As String)

        Dim LpnValues As String()

        Dim InventoryTaskLineIndex As Long
        Dim InventoryTaskLineCount As Long
        Dim LpnValuesArr As String()

        Try
            Cursor.Current = Cursors.WaitCursor
            boolLoading = True

            If args Is Nothing Then
                Return
            End If

            Me._aValue = args.Split(";")
            Me.InventoryTaskLineId = Me._aValue(0)
            Me.LocationId = Me._aValue(1)
            Me.LblTaskLocation.Text = Me._aValue(2)

            '
            'NUMERO DEL ITEM EN EL QUE SE ENCUENTRA
            'CUANDO SE CARGA POR PRIMERA VEZ, VIENE EN BLANCO
            '
            InventoryTaskLineIndex = 0
            ' A blank position counts as 0, so the navigator reads e.g. "0 de 5" and Previous
            ' stays disabled; with "3" and "5" it reads "3 de 5" and both buttons are enabled.
            If Not String.IsNullOrEmpty(Me._aValue(3)) Then InventoryTaskLineIndex = Me._aValue(3)
            InventoryTaskLineCount = Me._aValue(4)
            Me.LblTaskLocationNavigator.Text = String.Format("{0} de {1}", InventoryTaskLineIndex, InventoryTaskLineCount)

            Me.LocationEmty = _aValue(5)

            ' Only "Y" ticks the box. Both boxes are set while boolLoading is True, so their
            ' change handler does not call the service.
            chkLocationEmty.Checked = IIf(LocationEmty = "Y", True, False)

            chkLocationEmptyFrm.Checked = chkLocationEmty.Checked

            Me.BtnPreviousLine.Enabled = InventoryTaskLineIndex > 1
            Me.BtnNextLine.Enabled = InventoryTaskLineIndex < InventoryTaskLineCount

            ' obteniendo los encabezados de las columnas 
            If (Not String.IsNullOrEmpty(Me._aValue(6).Trim)) Then

                ' Rows of the previous line are dropped only when this line has headers; with a
                ' blank header field, the list and the table keep the previous line's records.
                ListView1.Items.Clear()
                dtData.Rows.Clear()

                ' Columns, filter entries and table columns are built only once per form instance,
                ' from the first line that has headers, so later lines must send the same headers
                ' in the same order.
                If Me.ListView1.Columns.Count = 0 Then

                    Me.cmbFilter.Items.Add("Seleccionar...")

                    Dim ColumnWidth As Integer = 0
                    Dim ColumnName As String = String.Empty
                    Dim ColumnNamevalue As String = String.Empty

                    For x As Integer = 0 To Me._aValue(6).Split("^").Length - 1

                        ColumnName = Me._aValue(6).Split("^")(x).Split(",")(0)
                        ColumnNamevalue = Me._aValue(6).Split("^")(x).Split(",")(1)
                        strNombreColumna = ColumnName.Replace(" ", "").Replace("/", "_").Replace("-", "_")

                        ColumnWidth = CInt(ColumnNamevalue)

                        ' The first three headers become table columns only, not list columns or
                        ' filter choices. This keeps list column k in step with table column k+3,
                        ' and filter entry k with header k+2.
                        If x <> 0 And x <> 1 And x <> 2 Then
                            Me.ListView1.Columns.Add(ColumnName, ColumnWidth, HorizontalAlignment.Left)
                            Me.cmbFilter.Items.Add(ColumnName)
                        End If

                        ' Every header becomes a String column named exactly as sent, which is the
                        ' name Filter uses in its Select expression.
                        Me.dtData.Columns.Add(ColumnName, GetType(String))
                    Next

                End If

                ' mostrando solamente las cantidades (de uno)
                If (Not String.IsNullOrEmpty(Me._aValue(7).ToString.Trim)) Then
                    ' These panel settings can be overridden below by the empty-flag block.
                    pnlLocationEmty.Visible = False
                    pnlQty.Visible = True

                    ' mapeando los valores
                    LpnValues = Me._aValue(7).Split("|")

                    Dim row_ As DataRow = Nothing
                    For Param As Integer = 0 To LpnValues.Length - 1

                        row_ = dtData.NewRow
                        LpnValuesArr = LpnValues(Param).Split("^")

                        ' Column 0 gets field 3, the same value that column 3 gets in the loop,
                        ' while field 0 is kept only in the raw string below. Each record needs at
                        ' least as many fields as there are headers; otherwise the index throws
                        ' and the exception goes to the caller.
                        row_(0) = LpnValuesArr(3)
                        For x As Integer = 1 To Me._aValue(6).Split("^").Length - 1
                            row_(x) = LpnValuesArr(x)
                        Next
                        ' RowError carries the whole raw record: Filter copies it into the list
                        ' item's Tag, and MitAceptar_Click splits it again for the count.
                        row_.RowError = LpnValues(Param)
                        dtData.Rows.Add(row_)

                    Next

                Else
                    ' Solo mostrando el pictureBox
                    pnlLocationEmty.Visible = True
                    pnlQty.Visible = False
                End If

                ' Rebuilds the list from dtData with the current filter; through InitView, this
                ' also resets the form panel.
                Filter()
            End If


            ' Only "N" shows the list. Any other flag, including a blank one, takes the
            ' empty-location branch and hides both the list and the quantity panel.
            If LocationEmty = "N" Then
                Me.pbLocationEmty.Visible = False
                Me.pbLocationEmtyFrm.Visible = False
                Me.ListView1.Visible = True
                Me.ListView1.BringToFront()
            Else
                Me.pnlLocationEmty.Visible = True
                Me.ListView1.Visible = False
                Me.pnlQty.Visible = False
                Me.pbLocationEmty.Visible = True
                Me.pbLocationEmty.BringToFront()
            End If

            ' Selecting the first item raises ListView1_SelectedIndexChanged, which loads the first
            ' record's unit fields.
            If ListView1.Items.Count > 0 Then
                ListView1.Items(0).Focused = True
                ListView1.Items(0).Selected = True
            End If


        Catch ex As Exception
            Throw ex

        Finally
            ' Runs on every exit, including the early Return for Nothing, so the check boxes react
            ' to the user again.
            boolLoading = False
            Cursor.Current = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' The service moves the task's current line back and returns the new line string, which is
    ''' loaded before the filter is reset; errors are shown to the user, not rethrown.
    ''' </summary>
    Private Sub BtnPreviousLine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreviousLine.Click

        Try

            Me.SetTaskLocationContent(_Definitions.ServiceMobile.previousInventoryTaskLine(Task.TskRefId, _Definitions.ctx.TscUser.UsrName))
            Me.SetFilter()

        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    ''' <summary>
    ''' Same as BtnPreviousLine_Click, with the service moving to the next line.
    ''' </summary>
    Private Sub BtnNextLine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNextLine.Click

        Try

            Me.SetTaskLocationContent(_Definitions.ServiceMobile.nextInventoryTaskLine(Task.TskRefId, _Definitions.ctx.TscUser.UsrName))
            Me.SetFilter()

        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    ''' <summary>
    ''' Resets the filter combo to its first entry, which reruns Filter through
    ''' cmbFilter_SelectedIndexChanged only if the index changes. It then focuses the quantity box
    ''' of whichever panel is visible.
    ''' </summary>
    Private Sub SetFilter()
        Me.cmbFilter.SelectedIndex = 0
        Me.txtFilter.Text = String.Empty

        If Me.pnlForm.Visible Then
            Me.txtQtyFrm.Focus()
        Else
            Me.txtQty.Focus()
        End If
    End Sub

    Private Sub ClearForm()
    End Sub

    ''' <summary>
    ''' Brings the shared tasks form forward; it is disabled while Show runs and enabled again right
    ''' after. With IsPause True, this task is passed to its PauseTask.
    ''' </summary>
    Private Sub BackForm_Action(ByVal IsPause As Boolean)

        _Definitions._TasksFrm.Enabled = False
        _Definitions._TasksFrm.Show()
        _Definitions._TasksFrm.Enabled = True
        If (IsPause) Then _Definitions._TasksFrm.PauseTask(Task)

        _Definitions._TasksFrm.BringToFront()

    End Sub

    ''' <summary>
    ''' Reuses one shared InventoryTask3Frm held in _Definitions, creating it on first use, and
    ''' hands it the task, this form, the "U" code and the current location. An OK result reloads
    ''' the current line without resetting the filter.
    ''' </summary>
    Private Sub BtnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MitAdicionar.Click
        Try

            If (_Definitions._InventoryTask3Frm Is Nothing) Then
                _Definitions._InventoryTask3Frm = New InventoryTask3Frm
            End If
            _Definitions._InventoryTask3Frm.Initialize(Task, Me, "U", LocationId, Me.LblTaskLocation.Text)
            If (_Definitions._InventoryTask3Frm.ShowDialog = Windows.Forms.DialogResult.OK) Then
                Me.Initialize(Task, False)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Calcula el total de las cantidades seleccionadas
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitCantidadSeleccionada()
        ' Adds the text of SubItems(4) of every checked list item into numCantidadSeleccionada;
        ' text that does not convert to Int32 throws, and the exception goes to the caller.
        Dim Param As Int32

        Try
            numCantidadSeleccionada = 0

            For Param = 0 To Me.ListView1.Items.Count - 1
                If (Me.ListView1.Items.Item(Param).Checked) Then
                    numCantidadSeleccionada += CType(Me.ListView1.Items.Item(Param).SubItems(4).Text.Trim, Int32)
                End If
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Returns to the tasks form and pauses this task there.
    ''' </summary>
    Private Sub MitAtras_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MitAtras.Click
        ' ir al formulario de tareas
        Try
            Me.BackForm_Action(True)
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub


    ''' <summary>
    ''' Opens the shared detail dialog for this task and location, creating it on first use; an OK
    ''' result reloads the current line.
    ''' </summary>
    Private Sub MitVerDetalle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MitLocationCounts.Click

        Try
            If (_Definitions._InventoryTaskDetailFrm Is Nothing) Then
                _Definitions._InventoryTaskDetailFrm = New InventoryTaskDetailFrm
            End If
            _Definitions._InventoryTaskDetailFrm.Initialize(Task, LocationId)
            If (_Definitions._InventoryTaskDetailFrm.ShowDialog = Windows.Forms.DialogResult.OK) Then
                Me.Initialize(Task, False)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the unit fields of the first selected record and labels the quantity boxes. The
    ''' alternate-quantity buttons are shown unless the handling, inbound and packing unit ids are
    ''' all equal.
    ''' </summary>
    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged

        Try
            If (Me.ListView1.SelectedIndices.Count > 0) Then

                LoadUnits(Me.ListView1.Items.Item(CType(sender, ListView).SelectedIndices(0)))

                ' if solo se muestra la forma 1, if viceversa
                If UomHandlingId = UomInboundId And UomHandlingId = UomPackingId Then
                    btnPanelAltQty.Visible = False
                    Me.btnPanelAltQtyFrm.Visible = False
                Else
                    btnPanelAltQty.Visible = True
                    Me.btnPanelAltQtyFrm.Visible = True
                End If

                ' Si solo se va a mostrar la primera unidad únicamente
                ' entonces en altUomFrm debo cargar el valor de la cantidad del Bulto o item menor
                ' independientemente de cuál de las dos panels orginales son visibles
                If UomHandlingId <> UomInboundId Then
                    ' Alternate label: the handling unit when it differs from inbound, otherwise
                    ' the packing unit when inbound differs from packing. With all three equal,
                    ' the label keeps its old text and the button is hidden.
                    LblAltUom.Text = UomHandlingDescription
                Else
                    If UomInboundId <> UomPackingId Then
                        LblAltUom.Text = UomPackingDescription
                    End If
                End If

                ' es importante que siempre se ponga la primera unidad en la cantidad
                lblQty.Text = UomInboundDescription

            End If

            ' dando foco al txtQTy
            pnlQty.Focus()
            ' Runs even when nothing is selected, so focus always returns to the quantity box.
            txtQty.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the unit fields of one record: its units, the factor of its inbound unit and its
    ''' packaging.
    ''' </summary>
    Private Sub LoadUnits(ByVal item As ListViewItem)
        ' Reads fixed sub-item positions. Since sub-item k holds record field k+3, these are
        ' fields 6 to 13 of the raw record.
        UomHandlingId = item.SubItems(3).Text
        UomHandlingDescription = item.SubItems(4).Text

        UomInboundId = item.SubItems(5).Text
        UomInboundDescription = item.SubItems(6).Text

        If Not String.IsNullOrEmpty(item.SubItems(7).Text) Then
            ' The text is converted to Decimal implicitly. A blank leaves the previous value, and
            ' non-numeric text throws to the caller.
            UomInboundEachValue = item.SubItems(7).Text
        End If

        UomPackingId = item.SubItems(8).Text
        UomPackingDescription = item.SubItems(9).Text

        ' obteniendo el valor de MaiPackaging
        If Not String.IsNullOrEmpty(item.SubItems(10).Text) Then
            ' Same rule as for UomInboundEachValue: a blank keeps the previous packaging value.
            MaiPackaging = item.SubItems(10).Text
        End If
    End Sub

    ''' <summary>
    ''' Handles both empty-location check boxes, one per panel. Setting the other box raises this
    ''' handler once more for that box, so the nested call runs the same steps for its own controls
    ''' before the outer call continues. Each call sends the flag to the service as "Y" or "N" for
    ''' the loaded line.
    ''' </summary>
    Private Sub chkLocationEmty_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkLocationEmty.CheckedChanged, chkLocationEmptyFrm.CheckedChanged
        ' actualizando la propiedad LocationEmpty del locator
        ' en el servicio actualmente
        Try
            ' Skips the changes made by SetTaskLocationContent.
            If (Not boolLoading) Then

                Dim strUbicacionVacia As String

                Cursor.Current = Cursors.WaitCursor

                ' The sender's Name decides which panel's controls follow the change.
                If CType(sender, Control).Name = "chkLocationEmty" Then
                    chkLocationEmptyFrm.Checked = chkLocationEmty.Checked
                    strUbicacionVacia = IIf(chkLocationEmty.CheckState = CheckState.Checked, "Y", "N")
                Else
                    chkLocationEmty.Checked = chkLocationEmptyFrm.Checked
                    strUbicacionVacia = IIf(chkLocationEmptyFrm.CheckState = CheckState.Checked, "Y", "N")
                End If


                If strUbicacionVacia = "Y" Then
                    ' si es ubicación vacía

                    If CType(sender, Control).Name = "chkLocationEmty" Then

                        Me.ListView1.Visible = False
                        Me.pbLocationEmty.Visible = True
                        Me.pbLocationEmty.BringToFront()
                    Else

                        Me.pbLocationEmtyFrm.Visible = True
                        Me.pbLocationEmtyFrm.BringToFront()

                    End If
                Else
                    ' ya no es ubicación vacia

                    If CType(sender, Control).Name = "chkLocationEmty" Then
                        Me.pbLocationEmty.Visible = False
                        Me.pbLocationEmtyFrm.Visible = False
                        Me.ListView1.Visible = True
                        Me.ListView1.BringToFront()
                    Else

                        Me.pbLocationEmtyFrm.Visible = False
                        ' Unticking in the form panel moves that panel to the top; InitView docks
                        ' it to the bottom again.
                        Me.pnlLocationEmptyFrm.Dock = DockStyle.Top
                    End If

                End If

                ' mostrando solamente las cantidades (de uno)
                If (Not String.IsNullOrEmpty(_aValue(7).ToString.Trim)) Then
                    ' pnlQty follows whether the loaded line has records, not the new flag;
                    ' _aValue must already have been filled by a load.
                    pnlQty.Visible = True

                Else
                    ' Solo mostrando el pictureBox
                    pnlQty.Visible = False
                End If


                _Definitions.ServiceMobile.setInventoryTaskLineEmpty(InventoryTaskLineId, strUbicacionVacia, _Definitions.ctx.TscUser.UsrName)

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try


    End Sub

    ''' <summary>
    ''' Choosing a real column (index above 0) only enables the text box, and filtering waits for
    ''' Enter. Index 0 clears the text and reruns Filter, which then lists every row because
    ''' filtering needs an index above 0.
    ''' </summary>
    Private Sub cmbFilter_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFilter.SelectedIndexChanged

        If cmbFilter.SelectedIndex > 0 Then
            Me.txtFilter.Enabled = True
            Me.txtFilter.Focus()
        Else
            Me.txtFilter.Enabled = False
            Me.txtFilter.Text = String.Empty
            Me.Filter()
        End If

    End Sub

    Private Sub txtFiltro_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFilter.KeyPress

        Try
            ' Only Enter applies the filter; the trimmed text is kept in strFilterValue so later
            ' reloads apply it again.
            If e.KeyChar = vbCr Then
                strFilterValue = txtFilter.Text.Trim
                Me.Filter()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

#End Region


#Region "Funciones Del formulario"

    ''' <summary>
    ''' Rebuilds ListView1 from dtData. With a filter column and value, Select keeps rows whose
    ''' column contains the value anywhere (LIKE with % at both ends); otherwise every row is used.
    ''' Rows with a blank column 3 are left out.
    ''' </summary>
    Private Sub Filter()

        Try

            Cursor.Current = Cursors.WaitCursor

            Me.ListView1.Items.Clear()
            Dim row As DataRow()
            Dim lvi As New ListViewItem
            Dim Param As Integer
            Dim i As Integer

            If cmbFilter.SelectedIndex > 0 And Not String.IsNullOrEmpty(strFilterValue) Then
                ' Single quotes are doubled so the value stays inside the quoted literal, e.g. a'b
                ' becomes a''b.
                row = dtData.Select(cmbFilter.Text + " like '%" + strFilterValue.Replace("'", "''") + "%'")
                If (row.Length > 0) Then
                    For Param = 0 To row.Length - 1

                        If Not String.IsNullOrEmpty(row(Param).Item(3).ToString) Then

                            lvi = New ListViewItem(row(Param).Item(3).ToString) ' en esta posicion se encuentra el Sku

                            ' Columns 1 and 2 are skipped, and column 3 is already the item text,
                            ' so sub-item k ends up holding column k+3. This matches the order of
                            ' the list columns built from header 3 onward.
                            For i = 1 To dtData.Columns.Count - 1
                                If (i <> 1 And i <> 2 And i <> 3) Then ' Validacion para no visualizar unidades de empaque
                                    lvi.SubItems.Add(row(Param).Item(i).ToString)
                                End If
                            Next

                            ' The raw record travels in the Tag.
                            Me.ListView1.Items.Add(lvi).Tag = row(Param).RowError

                        End If
                    Next
                End If
            Else
                For Param = 0 To dtData.Rows.Count - 1

                    If Not String.IsNullOrEmpty(dtData.Rows(Param).Item(3).ToString) Then

                        lvi = New ListViewItem(dtData.Rows(Param).Item(3).ToString)

                        For i = 1 To dtData.Columns.Count - 1
                            If (i <> 1 And i <> 2 And i <> 3) Then
                                ' Validacion para no visualizar unidades de empaque
                                lvi.SubItems.Add(dtData.Rows(Param).Item(i).ToString)
                            End If
                        Next

                        Me.ListView1.Items.Add(lvi).Tag = dtData.Rows(Param).RowError
                    End If
                Next
            End If

            ' mostrando el total de registros
            Me.lblTotal.Text = ListView1.Items.Count

            ' iniciando la vista en curso
            InitView()

        Catch ex As Exception
            Throw ex
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

#End Region

#Region "Cargar Vistas"
    ''' <summary>
    ''' Shows the form record position 1-based, e.g. index 0 of 5 items gives "1 de 5"; with no
    ''' items, the label is empty.
    ''' </summary>
    Private Sub InitNavegatorViewForm()
        Try
            Dim NumRow As Long = ListView1.Items.Count

            Me.LblRangeLpn.Text = String.Empty

            If (NumRow <> 0) Then
                Me.LblRangeLpn.Text = String.Format("{0} de {1}", (CurrentTaskLineIndex + 1), NumRow)
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Called after stepping back: Next is enabled again, and at index 0 or below the index is held
    ''' at 0 and Previous is disabled.
    ''' </summary>
    Private Sub InitBtnPreviousRangeLpn()

        BtnNextRangeLpn.Enabled = True

        If CurrentTaskLineIndex <= 0 Then
            CurrentTaskLineIndex = 0
            BtnPreviousRangeLpn.Enabled = False
        End If


    End Sub

    ''' <summary>
    ''' Called after stepping forward: Previous is enabled again, and at or past the last item the
    ''' index is held at the last one and Next is disabled; with an empty list, that makes the index
    ''' -1.
    ''' </summary>
    Private Sub InitBtnNextRangeLpn()

        BtnPreviousRangeLpn.Enabled = True

        If CurrentTaskLineIndex >= ListView1.Items.Count - 1 Then
            CurrentTaskLineIndex = ListView1.Items.Count - 1
            BtnNextRangeLpn.Enabled = False
        End If


    End Sub

    Dim numIndex As Integer = 0
    ''' <summary>
    ''' Position in ListView1.Items of the record shown in the form panel; MitAceptar_Click reads it
    ''' in the Form view.
    ''' </summary>
    Dim CurrentTaskLineIndex As Long = 0

    ''' <summary>
    ''' Resets the form panel after the list changes. Normally the index goes back to 0. While
    ''' boolSave is set, the index is kept and Previous is enabled only when it is above 0, which is
    ''' where both inner branches lead. Whenever there are items, record 0 is loaded into the
    ''' fields, so after a save MitAceptar_Click loads its own record afterwards.
    ''' </summary>
    Private Sub InitView()
        Try

            If Not boolSave Then

                CurrentTaskLineIndex = 0

                BtnPreviousRangeLpn.Enabled = False

            Else
                If CurrentTaskLineIndex > 0 And CurrentTaskLineIndex <> ListView1.Items.Count - 1 Then
                    BtnPreviousRangeLpn.Enabled = True
                Else
                    If CurrentTaskLineIndex > 0 Then
                        BtnPreviousRangeLpn.Enabled = True
                    Else
                        BtnPreviousRangeLpn.Enabled = False
                    End If
                End If
            End If
            ' Default visibility comes first; the branches below change it according to the item
            ' count.
            Me.PnlNavigator.Visible = True
            Me.pnlLocationEmptyFrm.Visible = False
            Me.pnlLocationEmptyFrm.Dock = DockStyle.Bottom
            Me.txtQtyFrm.Visible = False
            Me.txtQtyFrm.ReadOnly = False
            Me.btnPanelAltQtyFrm.Visible = False
            Me.lblQtyFrm.Visible = False
            Me.pnlAltQtyFrm.Visible = False
            Me.lblSku.Visible = True
            Me.lblDescripcion.Visible = True
            Me.lblCantidad.Visible = True
            Me.lblLpn.Visible = True
            Me.lblLote.Visible = True
            Me.lblFechaFabricacion.Visible = True
            Me.lblFechaExpedicion.Visible = True
            Me.lblEstado.Visible = True

            ' Si no hay items ocultar los btn
            If Me.ListView1.Items.Count = 0 Then
                ' With no items, the fields are cleared, the navigator is hidden and the
                ' empty-location panel is shown, with its picture when that box is ticked.
                InitViewForm()
                Me.PnlNavigator.Visible = False
                Me.pnlLocationEmptyFrm.Visible = True
                If (Me.chkLocationEmptyFrm.Checked) Then
                    Me.pbLocationEmtyFrm.Visible = True
                    Me.pbLocationEmtyFrm.BringToFront()
                End If

                Me.txtQtyFrm.ReadOnly = True

                Me.lblSku.Visible = False
                Me.lblDescripcion.Visible = False
                Me.lblCantidad.Visible = False
                Me.lblLpn.Visible = False
                Me.lblLote.Visible = False
                Me.lblFechaFabricacion.Visible = False
                Me.lblFechaExpedicion.Visible = False
                Me.lblEstado.Visible = False
                Me.pnlPeso.Visible = False
            ElseIf Me.ListView1.Items.Count = 1 Then
                ' A single record is loaded with the quantity and weight boxes shown; the Next
                ' button is not updated in this branch.
                LoadViewForm(0)
                Me.txtQtyFrm.Visible = True
                Me.lblQtyFrm.Visible = True
                Me.pnlPeso.Visible = True
            Else
                Me.pnlPeso.Visible = True
                Me.txtQtyFrm.Visible = True
                Me.lblQtyFrm.Visible = True
                LoadViewForm(0)
                If CurrentTaskLineIndex <= 0 Then
                    Me.BtnPreviousRangeLpn.Enabled = False
                Else
                    Me.BtnPreviousRangeLpn.Enabled = True
                End If

                ' Outside a save, Next is enabled unless the index is at the last item; during a
                ' save, InitBtnNextRangeLpn also clamps the index to the last item.
                If Not boolSave Then
                    Me.BtnNextRangeLpn.Enabled = True
                    If CurrentTaskLineIndex >= ListView1.Items.Count - 1 Then
                        Me.BtnNextRangeLpn.Enabled = False
                    End If
                Else
                    InitBtnNextRangeLpn()
                End If
            End If

            InitNavegatorViewForm()


        Catch ex As Exception
            Throw ex
        End Try
    End Sub


    ''' <summary>
    ''' Empties every form field and the raw record kept in strValuesFrm.
    ''' </summary>
    Private Sub InitViewForm()

        Me.lblSkuFrm.Text = String.Empty
        Me.lblDescripcionFrm.Text = String.Empty
        Me.txtQtyFrm.Text = String.Empty
        Me.lblLpnFrm.Text = String.Empty
        Me.lblLoteFrm.Text = String.Empty
        Me.lblFechaFabricacionFrm.Text = String.Empty
        Me.lblFechaExpedicionFrm.Text = String.Empty
        Me.lblEstadoFrm.Text = String.Empty
        Me.txtPeso.Text = ""
        strValuesFrm = String.Empty

        If Me.pnlForm.Visible Then
            Me.txtQtyFrm.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Raw record (the list item Tag) of the record shown in the form panel.
    ''' </summary>
    Private strValuesFrm As String = String.Empty

    ''' <summary>
    ''' Fills the form panel from list item index and refreshes the unit fields through LoadUnits;
    ''' an index outside the list throws to the caller.
    ''' </summary>
    Private Sub LoadViewForm(ByVal index As Integer)
        Dim StrSeparatorC As String
        Dim StrSeparatorP As String

        Try
            StrSeparatorC = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
            ' The decimal separator that the current culture does not use is swapped for the one
            ' it does, so "2.5" shows as "2,5" under a comma culture and still converts in
            ' PrintTotalEach.
            If StrSeparatorC = "." Then
                StrSeparatorP = ","
            Else
                StrSeparatorP = "."
            End If


            ' cargando datos del LPN seleccionado en el formulario
            Me.lblSkuFrm.Text = ListView1.Items(index).SubItems(0).Text
            Me.lblDescripcionFrm.Text = ListView1.Items(index).SubItems(1).Text
            Me.txtQtyFrm.Text = ListView1.Items(index).SubItems(2).Text.Replace(StrSeparatorP, StrSeparatorC)

            ' Sub-items 11 to 17 are record fields 14 to 20; sub-item 15 is not shown.
            Me.lblLpnFrm.Text = ListView1.Items(index).SubItems(11).Text
            Me.lblLoteFrm.Text = ListView1.Items(index).SubItems(12).Text
            Me.lblFechaFabricacionFrm.Text = ListView1.Items(index).SubItems(13).Text
            Me.lblFechaExpedicionFrm.Text = ListView1.Items(index).SubItems(14).Text


            Me.txtPeso.Text = ListView1.Items(index).SubItems(16).Text.Replace(StrSeparatorP, StrSeparatorC)
            Me.lblEstadoFrm.Text = ListView1.Items(index).SubItems(17).Text


            strValuesFrm = ListView1.Items(index).Tag
            LoadUnits(ListView1.Items(index))

            If Me.pnlForm.Visible Then
                Me.txtQtyFrm.Focus()
            End If


            ' if solo se muestra la forma 1, if viceversa
            If UomHandlingId = UomInboundId And UomHandlingId = UomPackingId Then
                ' Same unit rules as ListView1_SelectedIndexChanged, applied to the form panel
                ' controls.
                Me.btnPanelAltQtyFrm.Visible = False
            Else
                Me.btnPanelAltQtyFrm.Visible = True
            End If

            ' Si solo se va a mostrar la primera unidad únicamente
            ' entonces en altUomFrm debo cargar el valor de la cantidad del Bulto o item menor
            ' independientemente de cuál de las dos panels orginales son visibles
            If UomHandlingId <> UomInboundId Then
                Me.LblAltUomFrm.Text = UomHandlingDescription
            Else
                If UomInboundId <> UomPackingId Then
                    Me.LblAltUomFrm.Text = UomPackingDescription
                End If
            End If

            ' es importante que siempre se ponga la primera unidad en la cantidad
            Me.lblQtyFrm.Text = UomInboundDescription

            ' muestra el toltal en cantidad peso
            PrintTotalEach()
            ' The weight unit label takes sub-item 9, the same text that LoadUnits stores as
            ' UomPackingDescription.
            Me.LblUoMWeigth.Text = ListView1.Items(index).SubItems(9).Text


        Catch ex As Exception
            Throw ex
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Toggles between the form and list panels; moving back to the form reruns InitView, which
    ''' returns to record 0.
    ''' </summary>
    Private Sub btnChangeView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeView.Click

        Try
            Select Case Me.CurrentViewType
                Case ViewTypes.Form

                    Me.CurrentViewType = ViewTypes.View
                    Me.PnlLpn.Visible = True
                    Me.PnlLpn.BringToFront()
                    Me.pnlForm.Visible = False

                Case ViewTypes.View

                    Me.CurrentViewType = ViewTypes.Form
                    Me.pnlForm.Visible = True
                    Me.pnlForm.BringToFront()
                    Me.PnlLpn.Visible = False

                    InitView()
            End Select

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Shows quantity times unit weight, e.g. 4 and 2.5 give 10. Both texts are converted to
    ''' Decimal implicitly, and a blank or non-numeric value blanks the label instead of raising an
    ''' error.
    ''' </summary>
    Private Sub PrintTotalEach()

        Dim forQty As Decimal
        Dim forWeigth As Decimal

        Try
            forQty = txtQtyFrm.Text
            forWeigth = txtPeso.Text
            Me.LblWeight.Text = forQty * forWeigth
        Catch ex As Exception
            Me.LblWeight.Text = Nothing
        End Try
    End Sub

    Private Sub txtPeso_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPeso.KeyUp
        PrintTotalEach()
    End Sub

    ''' <summary>
    ''' The alternate box also triggers the refresh, but the total uses only txtQtyFrm.
    ''' </summary>
    Private Sub txtCantidadFrm_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQtyFrm.KeyUp, txtAltQtyFrm.KeyUp
        Try
            PrintTotalEach()
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Steps the form panel back one record; the clamp runs before LoadViewForm, so index 0 is the
    ''' lowest one loaded.
    ''' </summary>
    Private Sub BtnPreviousRangeLpn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreviousRangeLpn.Click
        ' Ver item de la lista de items inmediatamente anterior

        Try

            CurrentTaskLineIndex -= 1
            InitBtnPreviousRangeLpn()
            InitNavegatorViewForm()
            LoadViewForm(CurrentTaskLineIndex)

        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    ''' <summary>
    ''' Steps forward one record; the clamp keeps the index at the last item before it is loaded.
    ''' </summary>
    Private Sub BtnNextRangeLpn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNextRangeLpn.Click

        Try

            CurrentTaskLineIndex += 1
            InitBtnNextRangeLpn()
            InitNavegatorViewForm()
            LoadViewForm(CurrentTaskLineIndex)

        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    ''' <summary>
    ''' Clears the main quantity and toggles the alternate-quantity box, moving focus to whichever
    ''' box is now in use.
    ''' </summary>
    Private Sub btnPanelAltQty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPanelAltQty.Click
        Try
            Me.txtQty.Text = ""
            If pnlAltQty.Visible Then
                pnlAltQty.Visible = False
                txtAltQty.Visible = False
                txtQty.Focus()
            Else
                pnlAltQty.Visible = True
                txtAltQty.Visible = True
                txtAltQty.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    ''' <summary>
    ''' Same toggle for the form panel.
    ''' </summary>
    Private Sub btnPanelAltQtyFrm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPanelAltQtyFrm.Click
        Try
            Me.txtQtyFrm.Text = ""
            If pnlAltQtyFrm.Visible Then
                pnlAltQtyFrm.Visible = False
                txtAltQtyFrm.Visible = False
                txtQtyFrm.Focus()
            Else
                pnlAltQtyFrm.Visible = True
                txtAltQtyFrm.Visible = True
                txtAltQtyFrm.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try

    End Sub


    ''' <summary>
    ''' Set only around the reload in MitAceptar_Click, so InitView keeps CurrentTaskLineIndex; the
    ''' Finally block there clears it on every exit.
    ''' </summary>
    Dim boolSave As Boolean = False
    ''' <summary>
    ''' Registers a count for one record. It picks the record, reads the quantities, asks for
    ''' confirmation, adds the alternate quantity in the record's units and sends the result with
    ''' raw record fields to CreateInventoryCount. It then reloads the line and returns the form
    ''' panel to the same record.
    ''' </summary>
    Private Sub MitAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MitAceptar.Click

        Dim lvItem As ListViewItem
        ' Kept because InitView, run during the reload, loads record 0 into the form and may clamp
        ' the index.
        Dim oldCurrentTaskLineIndex As Long = CurrentTaskLineIndex


        Dim CantidadFormateada As String
        Dim QtyConfirmed As Decimal

        Dim isp As Decimal
        Dim ComesFromDevice As String


        Try

            ComesFromDevice = String.Empty

            QtyConfirmed = Nothing

            Select Case CurrentViewType

                Case ViewTypes.Form

                    ' The Form view uses the navigator index; an empty list makes the indexer
                    ' throw, and the catch shows the message.
                    lvItem = ListView1.Items(CInt(CurrentTaskLineIndex))

                Case ViewTypes.View

                    If ListView1.Items.Count = 0 Then
                        Exit Sub
                    End If

                    ' The list view needs a selected row; with none, SelectedIndices(0) throws,
                    ' and the catch shows the message.
                    lvItem = ListView1.Items(Me.ListView1.SelectedIndices(0))

                Case Else

                    Exit Sub

            End Select
            ' Unit fields are reloaded for this record because they may still hold another
            ' record's values.
            LoadUnits(lvItem)

            ' Raw record fields; indexes 0, 1, 2, 15 to 18 and 21 are sent to the service below.
            Dim LineResume As String() = lvItem.Tag.ToString.Split("^")


            ' validando que al menos se haya ingresado una única entrada en cantidades
            If (String.IsNullOrEmpty(Me.txtQty.Text) And String.IsNullOrEmpty(Me.txtAltQty.Text)) Then
                If CurrentViewType = ViewTypes.View OrElse (String.IsNullOrEmpty(Me.txtQtyFrm.Text) And String.IsNullOrEmpty(Me.txtAltQtyFrm.Text)) Then
                    MessageBox.Show("Es necesario ingresar la cantidad", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                    Me.txtQtyFrm.Focus()
                    ' Exit Try still runs the Finally block.
                    Exit Try
                Else
                    ' The list-view boxes take precedence, and in the form view the form boxes are
                    ' read when both list-view boxes are empty. The main quantity is in inbound
                    ' units and is converted with UomInboundEachValue, e.g. 3 × 12 = 36.
                    QtyConfirmed = Util.CTypeDecimal(Me.txtQtyFrm.Text) * UomInboundEachValue
                    isp = Util.CTypeDecimal(Me.txtAltQtyFrm.Text)
                End If
            Else

                QtyConfirmed = Util.CTypeDecimal(Me.txtQty.Text) * UomInboundEachValue
                ' The alternate box is read only while its button is shown, that is, when the
                ' units are not all the same.
                If btnPanelAltQty.Visible Then
                    If Not String.IsNullOrEmpty(Me.txtAltQty.Text) Then
                        isp = Util.CTypeDecimal(Me.txtAltQty.Text)
                    End If
                End If
            End If


            ' Valida que la cantidad ingresada no sea Nula o Vacia
            Dim intQtyConfirmed As Nullable(Of Decimal) = Util.CTypeNDecimal(QtyConfirmed)

            If Not intQtyConfirmed.HasValue Then
                MessageBox.Show(My.Resources.MobileLang.TinInventoryTaskLineQtyIsBlank, My.Resources.MobileLang.AppMsgBoxNotValidAlert, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If

            ' verifica lo recibdo para confirmación
            CantidadFormateada = String.Format(My.Resources.MobileLang.TinInventoryTaskRcConfirm, GetFormatQty(intQtyConfirmed.Value))

            ' lo muestra
            If MessageBox.Show(CantidadFormateada, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then


                ' Recomputes numCantidadSeleccionada from the checked list items.
                InitCantidadSeleccionada()

                Cursor.Current = Cursors.WaitCursor


                ' The alternate quantity is added as is when the handling unit differs from
                ' inbound, and multiplied by MaiPackaging when only inbound and packing differ,
                ' e.g. 36 + 2 × 6 = 48; it is ignored when all three are equal. The confirmation
                ' above showed the total before this step.
                If UomHandlingId <> UomInboundId Then
                    QtyConfirmed += isp
                Else
                    If UomInboundId <> UomPackingId Then
                        QtyConfirmed += (isp * MaiPackaging)
                    End If
                End If


                Dim weight As Decimal = Nothing
                ' The Form view reads the weight box, where a blank means 0; the list view takes
                ' the weight from the focused item.
                If CurrentViewType = ViewTypes.Form Then
                    If Not String.IsNullOrEmpty(Me.txtPeso.Text) Then
                        weight = Me.txtPeso.Text
                    End If
                Else
                    weight = GetGridViewWeigth()
                End If

                UomPackingDescription = UomPackingDescription
                UomPackingEachValue = MaiPackaging

                ' Llamando al servicio web
                _Definitions.ServiceMobile.CreateInventoryCount(_Definitions.ctx.TmtOwner.OwnId,
                _Definitions.ctx.TmtDepot.DptId,
                Task.TskId,
                "U",
                LocationId,
                LineResume(0),
                LineResume(1),
                QtyConfirmed,
                LineResume(15),
                LineResume(16),
                LineResume(17),
                weight,
                LineResume(18),
                LineResume(2),
                ComesFromDevice,
                _Definitions.ctx.TscUser.UsrName,
                LineResume(21))

                ' boolSave makes InitView, reached through Initialize and Filter, keep the current
                ' index; the calls after it load the saved record and reset the range buttons and
                ' label around it.
                boolSave = True
                Initialize(Task, False)
                LoadViewForm(oldCurrentTaskLineIndex)
                InitNavegatorViewForm()
                InitBtnNextRangeLpn()
                InitBtnPreviousRangeLpn()
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            boolSave = False
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Weight text of the focused list item, with the separator swapped as in LoadViewForm. The
    ''' String is converted to Decimal on return, and a missing focused item or non-numeric text
    ''' gives 0.
    ''' </summary>
    Private Function GetGridViewWeigth() As Decimal
        Dim strSeparatorC As String
        Dim strSeparatorP As String

        Try
            strSeparatorC = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
            If strSeparatorC = "." Then
                strSeparatorP = ","
            Else
                strSeparatorP = "."
            End If

            Return Me.ListView1.FocusedItem.SubItems(16).Text.Replace(strSeparatorP, strSeparatorC)

        Catch ex As Exception
            Return Decimal.Zero
        End Try
    End Function

    ''' <summary>
    ''' Builds the quantity shown in the confirmation. With equal handling and inbound units, it is
    ''' the amount plus the handling description. Otherwise the amount is split by
    ''' UomInboundEachValue, e.g. 38 with 12 gives a line "3" with the packing description and a
    ''' line "2" with the handling description; the second line is left out when nothing remains. A
    ''' zero UomInboundEachValue makes the division throw.
    ''' </summary>
    Private Function GetFormatQty(ByVal Cantidad As Decimal) As Object
        Dim Cont As Decimal
        Dim CantidadStr As String = String.Empty
        Dim CantidadRestante As Decimal


        If UomHandlingId = UomInboundId Then

            CantidadStr = Cantidad & " " & UomHandlingDescription

        Else

            Cont = Math.Floor(Cantidad / UomInboundEachValue)

            CantidadRestante = Cantidad Mod UomInboundEachValue

            CantidadStr = vbLf & Cont & " " & UomPackingDescription.Trim

            If CantidadRestante > 0 Then
                CantidadStr = CantidadStr & vbLf & CantidadRestante & " " & UomHandlingDescription
            End If
        End If

        Return CantidadStr

    End Function

    ''' <summary>
    ''' Lets the user pick another location line. This dialog's ShowDialog returns the chosen line
    ''' object, which is used only with an OK result; the service then makes that line current and
    ''' returns its string, which is loaded as in the previous and next buttons.
    ''' </summary>
    Private Sub MitLocationList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MitLocationList.Click

        Try

            Dim TaskLocationsFrm As New DalvoDex.InventoryTaskLocationsFrm

            TaskLocationsFrm.Initialize(Task, 0)

            Dim VinInventoryTaskLineId As BrireRa.VinInventoryTasklinesVo3SDO = TaskLocationsFrm.ShowDialog()

            If TaskLocationsFrm.DialogResult = Windows.Forms.DialogResult.OK And Not VinInventoryTaskLineId Is Nothing Then

                Me.SetTaskLocationContent(_Definitions.ServiceMobile.SetCurrentTaskLine(Task.TskRefId, VinInventoryTaskLineId.IntlId, _Definitions.ctx.TscUser.UsrName))
                Me.SetFilter()

            End If
            ' The dialog is disposed after it closes, whatever the result, unless an exception
            ' comes first.
            TaskLocationsFrm.Dispose()

        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the scan dialog with the SKU of the form record as all three arguments. On OK, the
    ''' counted ItemCount goes into both quantity boxes, so either panel's value is ready for
    ''' MitAceptar_Click.
    ''' </summary>
    Private Sub ScanItemCodes()

        Try

            Dim form As New ScanItemCodesFrm(lblSkuFrm.Text, lblSkuFrm.Text, lblSkuFrm.Text)

            If form.ShowDialog() = DialogResult.OK Then

                txtQty.Text = form.ItemCount
                txtQtyFrm.Text = form.ItemCount

            End If
            form.Dispose()

        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    Private Sub MitScanCodes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MitScanCodes.Click
        Me.ScanItemCodes()
    End Sub
End Class
