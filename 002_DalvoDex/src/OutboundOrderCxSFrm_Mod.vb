' Runs the screen for finishing one outbound task. Initialize stores the task, loads its summary
' into two labels and two expected counts through HeadValues, and focuses the first count box.
' Every change to either box updates a running total through InitTotalCajas. Finalizing only calls
' processOutboundTask when both typed counts equal the expected ones. RefreshLpnItemList clears
' the materiales table and starts a BackgroundWorker; DoWork fills the shared result array, and
' RunWorkerCompleted turns it into columns, rows and grid column styles, so Task must be set by
' Initialize before any refresh.
Imports System.ComponentModel
Imports System.Data.Common
Imports System.Data.SqlServerCe
Imports System.Data.Sql
Public Class OutboundOrderCxSFrm_Mod

    ''' <summary>
    ''' Set on the worker thread in DoWork; its TobId is what the LPN query is filtered by.
    ''' </summary>
    Private VobOutboundTaskVo1 As BrireRa.VobOutboundTasksVo1SDO = Nothing
    ''' <summary>
    ''' Created in Load; if DoWork runs before it exists, the NullReferenceException reaches
    ''' RunWorkerCompleted through e.Error and is shown to the operator.
    ''' </summary>
    Private DalvodexAMService As BrireRa.DalvodexAMService = Nothing
    ''' <summary>
    ''' Reset to 0 at the start of each completion and parsed from result(1); a value above 0 builds
    ''' column styles, otherwise a "not found" message is shown.
    ''' </summary>
    Private EstimateRowCount As Long
    Private Task As BrireRa.VmtTasksVo1SDO
    Private Const FetchStart As Integer = 0
    ''' <summary>
    ''' Step used by the previous/next buttons to shift CurrentIndex.
    ''' </summary>
    Private Const FetchSize As Integer = 5
    ''' <summary>
    ''' Written by DoWork from the worker argument and read back by the range buttons; the service
    ''' query itself receives Skip and Take, not this value.
    ''' </summary>
    Private CurrentIndex As Int32
    ''' <summary>
    ''' Set to 1 in Load and, with Take, passed unchanged to every LPN query.
    ''' </summary>
    Private Skip As Integer
    Private Take As Integer = 500
    ''' <summary>
    ''' Last LPN code requested; handed to the modify-item form together with the selected row.
    ''' </summary>
    Private CodeLpn As String
    Private numColumna As Integer = 0
    ''' <summary>
    ''' Scratch value shared by the completion handler's loops: the raw header with spaces removed
    ''' and "/" and "-" changed to "_".
    ''' </summary>
    Private strNombreColumna As String = ""
    ''' <summary>
    ''' Width in pixels per character for a grid column: 7 by default, 12 for the "Sku2" column.
    ''' </summary>
    Private numUnidadBase As Integer = 7
    ''' <summary>
    ''' Expected counts loaded by HeadValues; finalizing compares the typed values against these,
    ''' and ClearForm sets them back to 0.
    ''' </summary>
    Private numNumeroCajas As Long = 0
    Private numNumeroCajasSaldos As Long = 0

    ''' <summary>
    ''' ClearForm runs after InitializeComponent so the text boxes exist. InitBW has to run before
    ''' any call to RefreshLpnItemList, because that method uses mBW.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        SetResources()
        ClearForm()
        InitBW()
    End Sub
    ''' <summary>
    ''' Binds bsLpnItems to the same dataset the worker fills. Failures are written to debug output
    ''' only, so the form can open without a service instance.
    ''' </summary>
    Private Sub OutboundOrderCxSFrm_Mod_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            bsLpnItems.DataSource = dsConsulta
            DalvodexAMService = New BrireRa.DalvodexAMService()
            Skip = 1
        Catch ex As Exception
            System.Diagnostics.Debug.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The service returns one semicolon-separated string. For example, "3;120;10;2" shows 3 and
    ''' 120 in the labels and sets the expected counts to 10 and 2. A reply with fewer than four
    ''' fields, or a non-numeric third or fourth field, throws, and the exception goes back to
    ''' Initialize's caller.
    ''' </summary>
    Private Sub HeadValues()
        Dim result As String
        Dim values() As String
        Dim ex As Exception

        Try

            result = _Definitions.ServiceMobile.outboundTaskSummary(Task.TskId)
            values = result.Split(";")
            Me.lblNumeroOrdenes.Text = values(0)
            Me.lblNumeroUniades.Text = values(1)
            numNumeroCajas = CLng(values(2))
            numNumeroCajasSaldos = CLng(values(3))
        Catch ex
            Throw ex
        End Try

    End Sub

    Private Sub SetResources()
        Me.Text = My.Resources.MobileLang.AppName
        Me.LblTitle.Text = My.Resources.MobileLang.OutboundOrderFrmTitleLbl
    End Sub

    ''' <summary>
    ''' Entry point for callers. Task is assigned before HeadValues reads Task.TskId. ClearForm runs
    ''' first so the counts and labels are reset and then refilled, and SetGrid empties any rows
    ''' left from an earlier task.
    ''' </summary>
    Public Sub Initialize(ByVal Task As BrireRa.VmtTasksVo1SDO)
        Me.LblCurrentUser.Text = _Definitions.ctx.TscUser.UsrName
        Me.Task = Task
        Me.LblTitle.Text = My.Resources.MobileLang.OutboundOrderFrmTitleLbl & " [" & Task.TskId & "]"
        ClearForm()
        HeadValues()
        SetGrid()
        Me.txtNumeroCajas.Focus()
    End Sub

    ''' <summary>
    ''' Clearing the two text boxes also raises their TextChanged handlers. The explicit
    ''' InitTotalCajas call still sets the total label to 0 after it was blanked just above.
    ''' </summary>
    Private Sub ClearForm()
        numNumeroCajasSaldos = 0
        numNumeroCajas = 0

        Me.txtNumeroCajas.Text = ""
        Me.txtNumeroCajasSaldos.Text = ""
        Me.lblNumeroOrdenes.Text = ""
        Me.lblTotalCajas.Text = ""

        InitTotalCajas()

    End Sub

    ''' <summary>
    ''' Resets the same fields as ClearForm but keeps the expected counts and leaves the total label
    ''' blank.
    ''' </summary>
    Private Sub ClearPanel()

        Me.txtNumeroCajas.Text = ""
        Me.txtNumeroCajasSaldos.Text = ""
        Me.lblNumeroOrdenes.Text = ""
        Me.lblTotalCajas.Text = ""
    End Sub

    ''' <summary>
    ''' The default button is No, so the operator must choose Yes before the task is paused.
    ''' </summary>
    Private Sub MIBackForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MIBackForm.Click

        If MessageBox.Show(My.Resources.MobileLang.AppPauseTaskQuestionMessage, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            BackForm_Action(True)
        End If
    End Sub

    ''' <summary>
    ''' Brings the shared tasks form forward and either pauses this task or reloads the task list.
    ''' This form is neither closed nor hidden here.
    ''' </summary>
    Private Sub BackForm_Action(ByVal IsPause As Boolean)
        _Definitions._TasksFrm.Enabled = False
        _Definitions._TasksFrm.Show()
        _Definitions._TasksFrm.Enabled = True
        If (IsPause = True) Then
            _Definitions._TasksFrm.PauseTask(Task)
        Else
            _Definitions._TasksFrm.RefreshTasks()
        End If
        _Definitions._TasksFrm.BringToFront()
    End Sub

    ''' <summary>
    ''' Reloads the whole screen for the current task, which discards typed counts and grid rows.
    ''' </summary>
    Private Sub BtnCancel_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Initialize(Task)
    End Sub


    ''' <summary>
    ''' Sends every row of materiales as "LpnItemId,Unidades" pairs joined by ";". For example, two
    ''' rows give "A1,5;B2,3". With an empty table, limite is -1, the loop does not run and an empty
    ''' string is sent. After the service call the screen is reloaded through Initialize.
    ''' </summary>
    Private Sub BtnSaveChanges_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If MessageBox.Show(My.Resources.MobileLang.OutboundOrderLpnFrmConfirm, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                Dim txtLineas As String

                Cursor.Current = Cursors.WaitCursor

                txtLineas = String.Empty
                ' limite is also used to leave out the ";" after the final pair.
                Dim limite As Integer = dsConsulta.materiales.Count - 1
                For i As Integer = 0 To limite
                    txtLineas = txtLineas & dsConsulta.materiales.Item(i).Item("LpnItemId").ToString.Trim & "," & dsConsulta.materiales.Item(i).Item("Unidades").ToString
                    If i <> limite Then
                        txtLineas = txtLineas & ";"
                    End If
                Next

                _Definitions.ServiceMobile.CreateOutboundLine2(Convert.ToInt64(Me.Task.TskOrderId), txtLineas, _Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, _Definitions.ctx.TscUser.UsrName)

                MessageBox.Show(My.Resources.MobileLang.OutboundOrderLpnEndAlert, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                Cursor.Current = Cursors.Default

                Initialize(Task)
            End If


        Catch ex As Exception
            ' Restores the cursor when the service call or the message box throws, because the
            ' normal reset above is skipped.
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

#Region "data query functions"

    ''' <summary>
    ''' A single worker is reused for every refresh. Calling RunWorkerAsync while it is still busy
    ''' throws InvalidOperationException, which RefreshLpnItemList passes back to its caller.
    ''' </summary>
    Dim mBW As BackgroundWorker
    Private Sub InitBW()

        mBW = New BackgroundWorker()
        AddHandler mBW.RunWorkerCompleted, AddressOf mBW_RunWorkerCompleted
        AddHandler mBW.DoWork, AddressOf mBW_DoWork

        mBW.WorkerReportsProgress = True
        mBW.WorkerSupportsCancellation = True
    End Sub
    Dim LpnCode As String = String.Empty
    Private SkuValue As String

    ''' <summary>
    ''' Stores the LPN code that DoWork and the completion handler read, clears the table, then
    ''' queues the fetch. The Finally block restores the cursor as soon as the work is queued, not
    ''' when the fetch ends. The CurrentIndex parameter hides the field and only travels to DoWork
    ''' as the worker argument.
    ''' </summary>
    Public Sub RefreshLpnItemList(ByVal CurrentIndex As Int32, ByVal LpnCode As String, Optional ByVal Sku As String = Nothing)
        Try
            Me.LpnCode = LpnCode
            Cursor.Current = Cursors.WaitCursor
            Me.CodeLpn = LpnCode
            Me.SkuValue = Sku

            SetGrid()

            mBW.RunWorkerAsync(CurrentIndex)
        Catch ex As Exception
            Throw ex
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Both fields are shared across threads: DoWork writes result in the background, and
    ''' RunWorkerCompleted reads it and sets Lpn on the UI thread. The button handlers use Lpn as
    ''' their guard.
    ''' </summary>
    Dim result() As String = Nothing
    Dim Lpn As BrireRa.VinLpnsVo6SDO

    ''' <summary>
    ''' Runs on a background thread with no Try block. Any exception, including a Nothing reply from
    ''' the first call when TobId is read, is captured by the BackgroundWorker into e.Error.
    ''' </summary>
    Private Sub mBW_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        CurrentIndex = CInt(e.Argument)

        result = Nothing
        VobOutboundTaskVo1 = _Definitions.ServiceMobile.findVobOutboundTasksVo1CriteriaByTask(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, Task.TskId)
        ' "1 DESC" is passed as the ordering argument, together with the fixed Skip and Take.
        result = DalvodexAMService.findTinOutboundLpnByCodeVOCriteria(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, VobOutboundTaskVo1.TobId, LpnCode, "1 DESC", Skip, Take)


    End Sub

    Private Sub SetGrid()
        Me.dsConsulta.materiales.Rows.Clear()
    End Sub


    ''' <summary>
    ''' Layout of result: element 0 is ignored, element 1 is the row count, element 2 holds the
    ''' pipe-separated column names, and each later element holds one row's pipe-separated values.
    ''' Throwing e.Error here sends worker failures to this method's own Catch, which shows them.
    ''' </summary>
    Private Sub mBW_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)

        Try


            If e.Error IsNot Nothing Then
                Throw e.Error
            End If
            Dim renglon As ConsultaDataSet.materialesRow = Nothing
            Dim strValor As String = "|"
            Dim numeroColumna As Integer = 0

            Dim i As Integer
            Dim X As String
            Dim y As String

            EstimateRowCount = 0

            If Not result Is Nothing Then
                ' Reloads the LPN record by code so the button handlers have Lpn.LpnCode and
                ' Lpn.LpnInterface available.
                Lpn = _Definitions.ServiceMobile.VinLpnsVo6GetList(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, Me.LpnCode)
                If result.Length > 0 Then
                    SetGrid()
                End If
                For i = 0 To result.Length - 1
                    Select Case i
                        Case 0
                        Case 1
                            ' Integer.Parse throws on non-numeric text, and the Catch below shows
                            ' that as an error.
                            EstimateRowCount = Integer.Parse(result(i))
                        Case 2
                            For Each X In result(i).Split(CChar(strValor))
                                ' For example, "Sku 2/A-B" becomes "Sku2_A_B". A column is only
                                ' added when missing, so columns from earlier fetches stay in the
                                ' table.
                                strNombreColumna = X.Replace(" ", "").Replace("/", "_").Replace("-", "_")
                                If Not dsConsulta.materiales.Columns.Contains(strNombreColumna) Then
                                    'buscar el nombre de las columnas
                                    dsConsulta.materiales.Columns.Add(strNombreColumna, Type.GetType("System.String"))
                                End If
                            Next

                        Case Else

                            ' Values are placed by position, starting at 0. They line up with the
                            ' headers only when the table's column order matches result(2). More
                            ' values than columns throws.
                            numeroColumna = 0
                            renglon = dsConsulta.materiales.NewmaterialesRow()

                            For Each y In result(i).Split(CChar(strValor))
                                'buscar el valor de las columnas
                                renglon(numeroColumna) = y
                                numeroColumna = numeroColumna + 1
                            Next

                            dsConsulta.materiales.AddmaterialesRow(renglon)

                    End Select


                Next


            End If


            ' Also stays 0 when result is Nothing, so a failed or empty fetch shows the "not
            ' found" message.
            If (EstimateRowCount > 0) Then

                Dim estilos As New DataGridTableStyle

                estilos.MappingName = "materiales"
                Dim strCadena As String
                '/*Setea los objetos tipo columan de datagrid*/
                For columnaEncabezado As Integer = 0 To result(2).Split(CChar(strValor)).Length - 1

                    strCadena = result(2).Split(CChar(strValor))(columnaEncabezado).ToString

                    ' LpnItemId gets no grid style, so it is left out of the styled columns but
                    ' stays in the table, where the save handler reads it.
                    If strCadena = "LpnItemId" Then
                        Continue For
                    End If
                    strNombreColumna = strCadena.Replace(" ", "").Replace("/", "_").Replace("-", "_")

                    Dim columna As New DataGridTextBoxColumn

                    With columna
                        .HeaderText = strNombreColumna
                        .MappingName = strNombreColumna
                        ' "No." is fixed at 34. Other columns use whichever is longer, the header
                        ' or the Compute max value, times numUnidadBase. For example, "Sku2" with
                        ' max value "ABC1234567" gives 10 × 12 = 120, and "Lote" with max "L1"
                        ' gives 4 × 7 = 28. On a string column, max is the greatest value in sort
                        ' order, which is not always the longest.
                        If strCadena <> "No." Then
                            numUnidadBase = 7
                            If strCadena = "Sku2" Then
                                numUnidadBase = 12
                            End If

                            If CInt(dsConsulta.materiales.Compute("max(" & strNombreColumna & ")", "").ToString.Length.ToString) < CInt(.HeaderText.Length.ToString) Then
                                .Width = CInt(strCadena.Length.ToString) * numUnidadBase
                            Else
                                .Width = CInt(dsConsulta.materiales.Compute("max(" & strNombreColumna & ")", "").ToString.Length.ToString) * numUnidadBase
                            End If
                        Else
                            .Width = 34
                        End If
                    End With
                    ' Uses the header's position in result(2) as the table column index, so the
                    ' count includes the skipped LpnItemId position.
                    dsConsulta.materiales.Columns(columnaEncabezado).MaxLength = columna.Width
                    estilos.GridColumnStyles.Add(columna)

                Next

                'aqui obtengo el numero de renglones que me genero el Tamanio de la consulta actual
                Dim renglonesConsultados = dsConsulta.materiales.Count
                Dim indiceActual As Integer = CurrentIndex + Math.Min(FetchSize, renglonesConsultados)

            Else
                ' Shown when the count is 0 or no result arrived.
                MessageBox.Show("No se encontro información para el item seleccionado")
            End If

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Does nothing until a completed fetch has set Lpn. It re-queries the same LPN at the current
    ''' index.
    ''' </summary>
    Private Sub BtnRefreshLpn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Lpn Is Nothing Then
            Exit Sub
        End If
        SkuValue = ""
        Try
            RefreshLpnItemList(CurrentIndex, Lpn.LpnCode, Nothing)
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    Private Sub BtnPreviousRangeLpn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Lpn Is Nothing Then
            Exit Sub
        End If
        ' From 10 this gives 5. There is no lower bound, so from 0 it passes -5.
        RefreshLpnItemList(CurrentIndex - FetchSize, Lpn.LpnCode, Nothing)

    End Sub

    Private Sub BtnNextRangeLpn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Lpn Is Nothing Then
            Exit Sub
        End If
        RefreshLpnItemList(CurrentIndex + FetchSize, Lpn.LpnCode, Nothing)

    End Sub

    ''' <summary>
    ''' Only an LPN whose interface is "CI" can be opened. After the service call the grid refresh
    ''' starts in the background, so the confirmation message can appear before the rows arrive.
    ''' </summary>
    Private Sub BtnInterface_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If Lpn Is Nothing Then
                Exit Sub
            End If
            If Lpn.LpnInterface = "CI" Then
                If MessageBox.Show(My.Resources.MobileLang.LpnOIAlert, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    Cursor.Current = Cursors.WaitCursor
                    _Definitions.ServiceMobile.LpnOpenInterface(Lpn.LpnId, _Definitions.ctx.TscUser.UsrName)

                    RefreshLpnItemList(0, Lpn.LpnCode)

                    MessageBox.Show(My.Resources.MobileLang.LpnDoItOIAlert, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.OK, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                End If
            Else
                MessageBox.Show(My.Resources.MobileLang.LpnOINotValidAlert, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.OK, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub


    ''' <summary>
    ''' Expects the sender to be a MenuItem inside a ContextMenu whose source Panel carries a
    ''' VinLpnItemsVo4SDO in its Tag. Any cast failure is only written to debug output. A new detail
    ''' form is created on each click and shown before it is initialized.
    ''' </summary>
    Private Sub MitSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            _Definitions._QueryViewDetailSkuFrm = New QueryViewDetailSkuFrm()
            Dim mymenuItem As MenuItem = CType(sender, MenuItem)
            Dim myContextMenu As ContextMenu = mymenuItem.Parent
            Dim myPanel As Panel = CType(myContextMenu.SourceControl, Panel)
            Dim LpnItem As BrireRa.VinLpnItemsVo4SDO = CType(myPanel.Tag, BrireRa.VinLpnItemsVo4SDO)
            _Definitions._QueryViewDetailSkuFrm.Show()
            _Definitions._QueryViewDetailSkuFrm.Refresh()
            _Definitions._QueryViewDetailSkuFrm.Initialize(LpnItem.LpnOwnerId, LpnItem.LpnDepotId, LpnItem.LpiId, LpnItem.LpnCode)
        Catch ex As Exception
            System.Diagnostics.Debug.WriteLine(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' A blank box counts as 0, and a non-numeric box is rejected. Each typed value must equal its
    ''' expected count. For example, with expected 10 and 2, entering 10 and a blank box fails the
    ''' second check, while 10 and 2 reaches the confirmation, whose default is No. After Yes, the
    ''' task is processed and the tasks form is refreshed rather than paused.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MitFinalizarTarea.Click
        Try

            Dim numNumeroCajasActual As Long = 0
            Dim numNumeroCajasSaldosActual As Long = 0

            If Not String.IsNullOrEmpty(txtNumeroCajas.Text) Then
                ' Still needed despite the KeyPress filters, because those only block typed
                ' characters and cannot catch every kind of text entry.
                If Not IsNumeric(txtNumeroCajas.Text) Then
                    MessageBox.Show("Es necesario ingresar un número de cajas valido", My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
                    Exit Sub
                End If
            End If


            If Not String.IsNullOrEmpty(txtNumeroCajasSaldos.Text) Then
                If Not IsNumeric(txtNumeroCajasSaldos.Text) Then
                    MessageBox.Show("Es necesario ingresar un número de cajas de saldos valido", My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
                    Exit Sub
                End If
            End If

            If String.IsNullOrEmpty(txtNumeroCajas.Text) Then
                numNumeroCajasActual = 0
            Else
                numNumeroCajasActual = txtNumeroCajas.Text
            End If

            If String.IsNullOrEmpty(txtNumeroCajasSaldos.Text) Then
                numNumeroCajasSaldosActual = 0
            Else
                numNumeroCajasSaldosActual = txtNumeroCajasSaldos.Text
            End If

            If Not numNumeroCajasActual = numNumeroCajas Then
                MessageBox.Show("El número de cajas ingresadas no es valido", My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
                Exit Sub
            End If

            If Not numNumeroCajasSaldosActual = numNumeroCajasSaldos Then
                MessageBox.Show("El número de cajas de saldos no es valido", My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
                Exit Sub
            End If

            If MessageBox.Show(My.Resources.MobileLang.TasksFrmCompleteTaskQuestionMessage, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                _Definitions.ServiceMobile.processOutboundTask(Convert.ToInt64(Me.Task.TskOrderId), _Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, _Definitions.ctx.TscUser.UsrName)
                BackForm_Action(False)
            End If
        Catch ex As Exception
            ' Any failure here, including from the service, is written to debug output and shown
            ' to the operator, and the screen stays open.
            System.Diagnostics.Debug.WriteLine(ex.Message)
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
    ''' <summary>
    ''' Reuses one shared modify-item form and passes it the row under the binding source's cursor.
    ''' If no row is current, the failure is only written to debug output.
    ''' </summary>
    Private Sub MntCambiarMaterial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MntCambiarMaterial.Click
        Try

            If _Definitions._OutboundOrderModifyItemFrm Is Nothing Then
                _Definitions._OutboundOrderModifyItemFrm = New OutboundOrderModifyItemFrm
            End If

            _Definitions._OutboundOrderModifyItemFrm.Initialize(Task, CType(bsLpnItems.Current, DataRowView).Row, CodeLpn)
            _Definitions._OutboundOrderModifyItemFrm.Show()
            _Definitions._OutboundOrderModifyItemFrm.BringToFront()
        Catch ex As Exception
            System.Diagnostics.Debug.WriteLine(ex.Message)
        End Try
    End Sub


    Private Sub txtNumeroCajas_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNumeroCajas.TextChanged
        Try
            ' Keeps the total label current on every edit. A conversion failure is only logged,
            ' and the label keeps its last value.
            InitTotalCajas()
        Catch ex As Exception
            System.Diagnostics.Debug.WriteLine(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Backspace is always allowed. Any other key that IsNumeric rejects is swallowed by setting
    ''' Handled.
    ''' </summary>
    Private Sub txtNumeroCajasSaldos_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumeroCajasSaldos.KeyPress
        Try
            If (e.KeyChar <> vbBack) Then
                If Not String.IsNullOrEmpty(e.KeyChar) Then
                    If Not IsNumeric(e.KeyChar) Then
                        e.Handled = True
                        Return
                    End If
                End If
            End If
        Catch ex As Exception
            System.Diagnostics.Debug.WriteLine(ex.Message)
        End Try
    End Sub

    Private Sub txtNumeroCajasSaldos_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNumeroCajasSaldos.TextChanged
        Try
            InitTotalCajas()
        Catch ex As Exception
            System.Diagnostics.Debug.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Blank boxes count as 0, so "10" and "2" show "12", and "10" with a blank shows "10". Text
    ''' that cannot convert to Long throws, and the exception is rethrown to the caller.
    ''' </summary>
    Private Sub InitTotalCajas()
        Try

            Dim numNumeroCajasActual As Long = 0
            Dim numNumeroCajasSaldosActual As Long = 0

            If Not String.IsNullOrEmpty(txtNumeroCajas.Text) Then
                numNumeroCajasActual = txtNumeroCajas.Text
            End If

            If Not String.IsNullOrEmpty(txtNumeroCajasSaldos.Text) Then
                numNumeroCajasSaldosActual = txtNumeroCajasSaldos.Text
            End If

            lblTotalCajas.Text = numNumeroCajasActual + numNumeroCajasSaldosActual

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Enter moves focus to the second box. Because the carriage return is not numeric, the filter
    ''' below also marks that key as handled.
    ''' </summary>
    Private Sub txtNumeroCajas_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumeroCajas.KeyPress
        Try
            If (e.KeyChar = vbCr) Then
                txtNumeroCajasSaldos.Focus()
            End If

            If (e.KeyChar <> vbBack) Then
                If Not String.IsNullOrEmpty(e.KeyChar) Then
                    If Not IsNumeric(e.KeyChar) Then
                        e.Handled = True
                        Return
                    End If
                End If

            End If


        Catch ex As Exception
            Throw ex
        End Try
    End Sub

End Class
