' A Windows Forms screen for adjusting the lines of an outbound order, one LPN at a time. The
' operator scans an LPN code, and a BackgroundWorker fetches that LPN's items as pipe-delimited
' text lines. The completion handler then turns those lines into the columns and rows of the
' materiales table and into DataGrid column styles. Quantities in the "Unidades" column are edited
' through a text box laid over the cell. Saving packs every row's LpnItemId and Unidades into one
' string for CreateOutboundLine2. Initialize must run with a task first, because the header query
' and the item fetch both read Task and VobOutboundTaskVo1.
Imports DalvoDex.BrireRa
Imports System.ComponentModel
Public Class OutboundOrderFrm_Mod
    Inherits System.Windows.Forms.Form
    Private VobOutboundTaskVo1 As VobOutboundTasksVo1SDO = Nothing
    Private DalvodexAMService As DalvodexAMService = Nothing
    ''' <summary>
    ''' Set from the second line of the service result; zero makes the completion handler show a "no
    ''' information" message instead of building the grid.
    ''' </summary>
    Private EstimateRowCount As Long
    Private Task As VmtTasksVo1SDO
    Private Const FetchStart As Int32 = 0
    ''' <summary>
    ''' Step used by the previous/next range buttons and by the "x - y de z" range label.
    ''' </summary>
    Private Const FetchSize As Int32 = 5
    Private CurrentIndex As Int32
    ''' <summary>
    ''' Passed as the skip argument of the item query; Load sets it to 1.
    ''' </summary>
    Private Skip As Int32
    ''' <summary>
    ''' Passed as the take argument, so one request returns at most 500 rows.
    ''' </summary>
    Private Take As Int32 = 500
    Private CodeLpn As String
    Private numColumna As Integer = 0
    Private strNombreColumna As String = ""
    ''' <summary>
    ''' Width units per character when sizing a grid column: 7 by default and 12 for "Sku2".
    ''' </summary>
    Private numUnidadBase As Integer = 7

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        SetResources()
        LblContainer.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        ClearForm()
        InitBW()
    End Sub

    ''' <summary>
    ''' Binds the grid to dsConsulta through the binding source, so rows added to materiales appear
    ''' in the grid without further wiring.
    ''' </summary>
    Private Sub OutboundOrderFrm_Mod_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            bsLpnItems.DataSource = dsConsulta
            dtgLpnItems.DataSource = bsLpnItems
            DalvodexAMService = New DalvodexAMService
            Skip = 1
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the outbound task summary for the current owner, depot and task, and shows progress as
    ''' "done / total". TskPercent is treated as a fraction, so 0.4567 is shown as "45.67 %". Errors
    ''' are rethrown to the caller of Initialize.
    ''' </summary>
    Private Sub HeadValues()
        Try
            VobOutboundTaskVo1 = _Definitions.ServiceMobile.findVobOutboundTasksVo1CriteriaByTask(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, Task.TskId)
            Me.LblTaskQtyEa.Text = VobOutboundTaskVo1.TskProgress & " / " & VobOutboundTaskVo1.TskTotal
            Me.LblTaskPercent.Text = Math.Round(VobOutboundTaskVo1.TskPercent.Value * 100, 2) & " %"
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    Private Sub SetResources()
        Me.Text = My.Resources.MobileLang.AppName
        Me.LblTitle.Text = My.Resources.MobileLang.OutboundOrderFrmTitleLbl
        Me.LblContainer.Text = My.Resources.MobileLang.AppLpnLbl
        Me.BtnSaveChanges.Text = My.Resources.MobileLang.AppOkBtn
        Me.BtnCancel.Text = My.Resources.MobileLang.AppCancelBtn
    End Sub

    ''' <summary>
    ''' Task is stored before HeadValues, because HeadValues reads Task.TskId; the save and cancel
    ''' buttons call this again to reset the screen.
    ''' </summary>
    Public Sub Initialize(ByVal Task As VmtTasksVo1SDO)
        Me.LblCurrentUser.Text = _Definitions.ctx.TscUser.UsrName
        Me.Task = Task
        Me.LblTitle.Text = My.Resources.MobileLang.OutboundOrderFrmTitleLbl & " [" & Task.TskId & "]"
        ClearForm()
        HeadValues()
        Me.SetGrid()
    End Sub

    ''' <summary>
    ''' Resets every label, including the task header values, and hides the interface button and the
    ''' quantity editor.
    ''' </summary>
    Private Sub ClearForm()
        TxtLpnCode.Text = ""
        Me.LblStatus.Text = ""
        Me.LblLocationValue.Text = ""
        Me.LblLpnSelected.Text = ""
        Me.LblTaskPercent.Text = ""
        Me.LblTaskQtyEa.Text = ""
        Me.BtnInterface.Visible = False
        Me.txtCantidad.Visible = False
        Me.LblRangeLpn.Text = String.Format("{0} - {1} de {2}", 0, 0, 0)
        Me.TxtLpnCode.Focus()

    End Sub

    Dim SkuValue As String

    ''' <summary>
    ''' Resets only the LPN-specific fields and the range label, leaving the task header labels in
    ''' place.
    ''' </summary>
    Private Sub ClearPanel()
        SkuValue = ""
        TxtLpnCode.Text = ""
        LblLocationValue.Text = ""
        LblStatus.Text = ""
        LblLpnSelected.Text = ""
        LblRangeLpn.Text = String.Format("{0} - {1} de {2}", 0, 0, 0)
        BtnInterface.Visible = False
    End Sub

    Private Sub MIBackForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MIBackForm.Click

        Dim Resp As DialogResult = Windows.Forms.MessageBox.Show(My.Resources.MobileLang.AppPauseTaskQuestionMessage, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        If Resp = DialogResult.Yes Then
            BackForm_Action(True)
        End If

    End Sub

    ''' <summary>
    ''' Brings the shared tasks form forward. The task is paused there only when IsPause is set; the
    ''' completion path passes False because CompleteTask has already been called.
    ''' </summary>
    Private Sub BackForm_Action(ByVal IsPause As Boolean)
        _Definitions._TasksFrm.Enabled = False
        _Definitions._TasksFrm.Show()
        _Definitions._TasksFrm.Enabled = True

        If IsPause Then
            _Definitions._TasksFrm.PauseTask(Me.Task)
        End If

        _Definitions._TasksFrm.BringToFront()
    End Sub

    Private Sub BtnCancel_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.Initialize(Me.Task)
    End Sub

    ''' <summary>
    ''' After confirmation, builds "LpnItemId,Unidades" pairs joined by semicolons with no trailing
    ''' separator. For example, rows (A1, 3) and (B2, 5) give "A1,3;B2,5". An empty table gives Cnt
    ''' = -1, so the loop is skipped and an empty string is sent. On success the screen is
    ''' reinitialized.
    ''' </summary>
    Private Sub BtnSaveChanges_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSaveChanges.Click
        Try
            Dim resp As DialogResult
            resp = Windows.Forms.MessageBox.Show(My.Resources.MobileLang.OutboundOrderLpnFrmConfirm, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            If resp = DialogResult.Yes Then
                Cursor.Current = Cursors.WaitCursor
                Dim ParamValue As String
                ParamValue = String.Empty
                Dim Cnt As Integer
                Cnt = dsConsulta.materiales.Count - 1
                For i As Integer = 0 To Cnt
                    ParamValue = ParamValue & dsConsulta.materiales(i).Item("LpnItemId").ToString.Trim & "," & dsConsulta.materiales(i).Item("Unidades").ToString
                    If i <> Cnt Then
                        ParamValue = ParamValue & ";"
                    End If
                Next i
                _Definitions.ServiceMobile.CreateOutboundLine2(Me.Task.TskOrderId, ParamValue, _Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, _Definitions.ctx.TscUser.UsrName)
                Windows.Forms.MessageBox.Show(My.Resources.MobileLang.OutboundOrderLpnEndAlert, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                Cursor.Current = Cursors.Default
                Me.Initialize(Me.Task)
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            Windows.Forms.MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private mBW As BackgroundWorker
    ''' <summary>
    ''' The worker fetches data in the background. Only DoWork and RunWorkerCompleted get handlers,
    ''' so results are read from the shared result field once the work completes.
    ''' </summary>
    Private Sub InitBW()
        mBW = New BackgroundWorker()
        AddHandler mBW.RunWorkerCompleted, AddressOf mBW_RunWorkerCompleted
        AddHandler mBW.DoWork, AddressOf mBW_DoWork
        mBW.WorkerReportsProgress = True
        mBW.WorkerSupportsCancellation = True
    End Sub

    Private Lpn As VinLpnsVo6SDO
    Private LpnCode As String = String.Empty

    ''' <summary>
    ''' Clears the grid and starts the background fetch for LpnCode, passing CurrentIndex as the
    ''' worker argument. LpnCode is stored in a field because DoWork reads it from there.
    ''' RunWorkerAsync throws if the worker is still busy, and that exception is rethrown. The
    ''' Finally block restores the cursor as soon as the worker starts, not when it finishes.
    ''' </summary>
    Public Sub RefreshLpnItemList(ByVal CurrentIndex As Integer, ByVal LpnCode As String, Optional ByVal Sku As String = Nothing)
        Try
            Me.LpnCode = LpnCode
            Cursor.Current = Cursors.WaitCursor
            'obtener la info del lpn y llenar el datagrid
            CodeLpn = LpnCode
            SkuValue = Sku
            SetGrid()

            mBW.RunWorkerAsync(CurrentIndex)
        Catch ex As Exception
            Throw ex
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub
    Dim result As String()

    ''' <summary>
    ''' Runs off the UI thread and only stores the raw string array in result for the completion
    ''' handler. It needs VobOutboundTaskVo1 from HeadValues for TobId.
    ''' </summary>
    Private Sub mBW_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)

        CurrentIndex = CInt(e.Argument)
        result = Nothing

        result = DalvodexAMService.findTinOutboundLpnByCodeVOCriteria(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, Me.VobOutboundTaskVo1.TobId, Me.LpnCode, "1 DESC", Skip, Take)

    End Sub

    Private Sub SetGrid()
        dsConsulta.materiales.Rows.Clear()
    End Sub

    ''' <summary>
    ''' Returns the longest string length found in the named column across all rows, or 0 when the
    ''' table is empty; used to size grid columns.
    ''' </summary>
    Private Function MaxLongitudColumna(ByVal nombreColumna As String) As Integer
        Dim numMax As Integer = 0
        For Each fila As DataRow In dsConsulta.materiales.Rows
            Dim valor As String = fila(nombreColumna).ToString
            If valor.Length > numMax Then numMax = valor.Length
        Next
        Return numMax
    End Function

    Private Sub mBW_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
        Dim Inventario As ConsultaDataSet.materialesRow = Nothing
        Dim Separador As String = "|"
        Try
            Dim Cnt As Integer = 0
            EstimateRowCount = 0
            If e.Error IsNot Nothing Then Throw e.Error
            If Not result Is Nothing Then
                ' The LPN header fields come from a separate lookup keyed by the third pipe field
                ' of the first result line.
                Me.Lpn = _Definitions.ServiceMobile.VinLpnsVo6GetList(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, result(0).Split("|"c)(2))
                Me.BtnInterface.Text = Me.Lpn.LpnInterface
                Me.LblStatus.Text = Me.Lpn.LpsDescription
                Me.LblLocationValue.Text = Me.Lpn.LpnLocation
                If result.Length > 0 Then
                    SetGrid()
                End If
                For i As Integer = 0 To result.Length - 1
                    Select Case i
                        Case 0
                            '' Version
                            Continue For
                        Case 1
                            '' Numero de Items
                            EstimateRowCount = Integer.Parse(result(i))
                        Case 2
                            '' Titulos
                            For Each col As String In result(i).Split(Separador)
                                ' Titles are turned into column names by removing spaces and
                                ' turning "/" and "-" into "_", so "Lpn Item/Id" becomes
                                ' "LpnItem_Id". Existing columns are kept, so repeated fetches add
                                ' no duplicates.
                                strNombreColumna = col.Replace(" ", "").Replace("/", "_").Replace("-", "_")
                                If Not dsConsulta.materiales.Columns.Contains(strNombreColumna) Then
                                    dsConsulta.materiales.Columns.Add(strNombreColumna, System.Type.GetType("System.String"))
                                End If
                            Next
                        Case Else
                            '' Información
                            Cnt = 0
                            Inventario = dsConsulta.materiales.NewmaterialesRow()
                            ' Fields are assigned by position, so each data line must list its
                            ' values in the same order as the title line.
                            For Each dato As String In result(i).Split(Separador)
                                Inventario(Cnt) = dato
                                Cnt = Cnt + 1
                            Next
                            ' Column 13 has its maximum length raised to 256, so the table must
                            ' have at least 14 columns by this point.
                            dsConsulta.materiales.Columns(13).MaxLength = 256
                            dsConsulta.materiales.AddmaterialesRow(Inventario)
                    End Select
                Next
            End If

            'DataGrid

            If EstimateRowCount > 0 Then

                Dim TableStyle As DataGridTableStyle = New DataGridTableStyle()
                TableStyle.MappingName = "materiales"

                ' Builds one grid column style per title except LpnItemId. That column stays in
                ' the table, and the save routine reads it, but it is not shown.
                For i As Integer = 0 To result(2).Split(Separador).Length - 1

                    Dim sNomColumnaActual As String = result(2).Split(Separador)(i)

                    If sNomColumnaActual <> "LpnItemId" Then
                        strNombreColumna = sNomColumnaActual.Replace(" ", "").Replace("/", "_").Replace("-", "_")
                        '' Columnas
                        Dim TextCol As DataGridTextBoxColumn = New DataGridTextBoxColumn()
                        TextCol.HeaderText = strNombreColumna
                        TextCol.MappingName = strNombreColumna
                        ' "No." gets a fixed width of 34. Other columns get the longer of the data
                        ' and the header, times the unit. For example, header "Unidades" (8
                        ' characters) with values at most 3 long gives 8 × 7 = 56.
                        If sNomColumnaActual <> "No." Then
                            numUnidadBase = 7
                            If sNomColumnaActual = "Sku2" Then
                                numUnidadBase = 12
                            End If
                            Dim numMaxLenght As Integer = MaxLongitudColumna(strNombreColumna)
                            If numMaxLenght < TextCol.HeaderText.Length.ToString Then
                                TextCol.Width = sNomColumnaActual.Length.ToString * numUnidadBase
                            Else
                                TextCol.Width = numMaxLenght * numUnidadBase
                            End If
                        Else
                            TextCol.Width = 34
                        End If
                        ' The computed width is also applied as the MaxLength of the table column
                        ' at the same title position.
                        dsConsulta.materiales.Columns(i).MaxLength = TextCol.Width
                        TableStyle.GridColumnStyles.Add(TextCol)
                    End If
                Next


                ' Existing styles are replaced only when at least one visible column was built.
                If TableStyle.GridColumnStyles.Count > 0 Then
                    dtgLpnItems.TableStyles.Clear()
                    dtgLpnItems.TableStyles.Add(TableStyle)
                End If

                ' Example: with CurrentIndex 0 and 12 rows, the label reads "1 - 5 de 12",
                ' previous is disabled, and next is enabled because 5 < 12.
                Dim TotalRows As Integer = dsConsulta.materiales.Count
                Dim Hasta As Int32 = Math.Min(CurrentIndex + Me.FetchSize, TotalRows)
                Me.LblRangeLpn.Text = String.Format("{0} - {1} de {2}", CurrentIndex + 1, Hasta, TotalRows)
                Me.BtnPreviousRangeLpn.Enabled = CurrentIndex > 0
                Me.BtnNextRangeLpn.Enabled = (CurrentIndex + Me.FetchSize) < TotalRows
            Else
                MessageBox.Show("No se encontro información para el item seleccionado")
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            Windows.Forms.MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Enter with non-blank text clears the LPN panel and starts a fetch from index 0 for the typed
    ''' code.
    ''' </summary>
    Private Sub TxtLpn_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtLpnCode.KeyUp
        Try
            If e.KeyCode = Keys.Enter Then
                If Not Me.TxtLpnCode.Text.Trim() = "" Then
                    Me.CodeLpn = Me.TxtLpnCode.Text
                    Me.ClearPanel()
                    Me.SetGrid()
                    Me.RefreshLpnItemList(0, Me.CodeLpn, Nothing)
                End If

            End If
        Catch ex As Exception
            Windows.Forms.MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    ''' <summary>
    ''' Does nothing until an LPN has been loaded; reloads the same LPN at the current index.
    ''' </summary>
    Private Sub BtnRefreshLpn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRefreshLpn.Click
        If Me.Lpn Is Nothing Then Exit Sub
        SkuValue = ""
        Me.RefreshLpnItemList(CurrentIndex, Lpn.LpnCode, Nothing)
    End Sub

    ''' <summary>
    ''' Moves back one FetchSize step; the button is only enabled by the completion handler when
    ''' CurrentIndex &gt; 0.
    ''' </summary>
    Private Sub BtnPreviousRangeLpn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreviousRangeLpn.Click
        Me.RefreshLpnItemList(CurrentIndex - FetchSize, Me.Lpn.LpnCode, Nothing)
    End Sub

    ''' <summary>
    ''' Moves forward one FetchSize step; the button is enabled only while more rows lie past the
    ''' current window.
    ''' </summary>
    Private Sub BtnNextRangeLpn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNextRangeLpn.Click
        Me.RefreshLpnItemList(CurrentIndex + FetchSize, Me.Lpn.LpnCode, Nothing)
    End Sub

    ''' <summary>
    ''' Only swaps the arrow glyph on the button.
    ''' </summary>
    Private Sub BtnMoreLpn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMoreLpn.Click
        If Me.BtnMoreLpn.Text = "˅" Then
            Me.BtnMoreLpn.Text = "^"
        Else
            Me.BtnMoreLpn.Text = "˅"
        End If
    End Sub


    ''' <summary>
    ''' Only an LPN whose interface value is "CI" can be opened. After the service call, the item
    ''' list is refetched from index 0. The confirmation message is shown while that fetch runs in
    ''' the background.
    ''' </summary>
    Private Sub BtnInterface_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnInterface.Click
        Try
            If Me.Lpn Is Nothing Then Exit Sub
            If Me.Lpn.LpnInterface = "CI" Then

                Dim Resp As DialogResult = Windows.Forms.MessageBox.Show(My.Resources.MobileLang.LpnOIAlert, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If Resp = DialogResult.Yes Then
                    Cursor.Current = Cursors.WaitCursor
                    _Definitions.ServiceMobile.LpnOpenInterface(Me.Lpn.LpnId, _Definitions.ctx.TscUser.UsrName)
                    Me.RefreshLpnItemList(0, Me.Lpn.LpnCode, Nothing)
                    Windows.Forms.MessageBox.Show(My.Resources.MobileLang.LpnDoItOIAlert, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.OK, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                End If
            Else
                Windows.Forms.MessageBox.Show(My.Resources.MobileLang.LpnOINotValidAlert, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.OK, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            End If

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            Windows.Forms.MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Expects sender to be a menu item of a ContextMenu whose source control is a Panel tagged
    ''' with a VinLpnItemsVo4SDO. Any failure, such as a missing tag, is only written to debug
    ''' output.
    ''' </summary>
    Private Sub MitSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            _Definitions._QueryViewDetailSkuFrm = New QueryViewDetailSkuFrm
            Dim mnu As MenuItem = DirectCast(sender, MenuItem)
            Dim cm As ContextMenu = DirectCast(mnu.Parent, ContextMenu)
            Dim SelectPanel As Panel = CType(cm.SourceControl, Panel)
            Dim Current As VinLpnItemsVo4SDO = CType(SelectPanel.Tag, VinLpnItemsVo4SDO)

            _Definitions._QueryViewDetailSkuFrm.Show()
            _Definitions._QueryViewDetailSkuFrm.Refresh()
            _Definitions._QueryViewDetailSkuFrm.Initialize(Current.LpnOwnerId, Current.LpnDepotId, Current.LpiId, Current.LpnCode)
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' After confirmation, asks the tasks form to complete the task and then returns to it without
    ''' pausing.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click

        Try

            Dim Resp As DialogResult = Windows.Forms.MessageBox.Show(My.Resources.MobileLang.TasksFrmCompleteTaskQuestionMessage, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If Resp = DialogResult.Yes Then
                _Definitions._TasksFrm.CompleteTask(Task)
                BackForm_Action(False)
            End If


        Catch ex As Exception
            Windows.Forms.MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' When the current cell is in the "Unidades" column, lays the quantity text box exactly over
    ''' that cell, preloads it with the cell value and focuses it. Any other column hides the box.
    ''' This relies on the first table style built by the completion handler; errors are only
    ''' logged.
    ''' </summary>
    Private Sub dtgLpnItems_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtgLpnItems.CurrentCellChanged
        Try
            Dim pos As DataGridCell
            pos = dtgLpnItems.CurrentCell

            If dtgLpnItems.TableStyles(0).GridColumnStyles(pos.ColumnNumber).HeaderText = "Unidades" Then
                Me.txtCantidad.Bounds = Me.dtgLpnItems.GetCellBounds(Me.dtgLpnItems.CurrentRowIndex, Me.dtgLpnItems.CurrentCell.ColumnNumber)
                Dim DgValue As String = Me.dtgLpnItems(pos.RowNumber, pos.ColumnNumber)
                Me.txtCantidad.Text = DgValue
                Me.txtCantidad.Visible = True
                Me.txtCantidad.Focus()
                Me.bsLpnItems.EndEdit()
            Else
                Me.txtCantidad.Visible = False
            End If

        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' On Enter, writes the typed text back into the current cell, hides the editor and moves the
    ''' current cell one column to the right. That move fires CurrentCellChanged again, which
    ''' decides whether the editor reappears.
    ''' </summary>
    Private Sub txtCantidad_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCantidad.KeyUp
        ' se espera tecla ENTER
        Try
            If e.KeyCode = Keys.Enter Then

                Dim DgValue As String = Me.txtCantidad.Text
                Dim pos As System.Windows.Forms.DataGridCell
                pos = Me.dtgLpnItems.CurrentCell
                Me.dtgLpnItems(pos.RowNumber, pos.ColumnNumber) = DgValue
                pos = New DataGridCell(pos.RowNumber, pos.ColumnNumber + 1)
                Me.txtCantidad.Visible = False
                Me.dtgLpnItems.Focus()
                Me.dtgLpnItems.CurrentCell = pos
            End If
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reuses one shared modify-item form instance. It passes the grid's current DataRow and the
    ''' scanned LPN code, so a row must be selected or the cast fails and the error is only logged.
    ''' </summary>
    Private Sub MntCambiarMaterial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MntCambiarMaterial.Click
        Try
            If _Definitions._OutboundOrderModifyItemFrm Is Nothing Then _Definitions._OutboundOrderModifyItemFrm = New OutboundOrderModifyItemFrm
            _Definitions._OutboundOrderModifyItemFrm.Initialize(Me.Task, CType(bsLpnItems.Current, DataRowView).Row, Me.CodeLpn)
            _Definitions._OutboundOrderModifyItemFrm.Show()
            _Definitions._OutboundOrderModifyItemFrm.BringToFront()
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub

End Class
