' Searches inbound tasks through the web service and shows them 20 at a time in a grid, then opens
' the chosen task in the LPN form. Initialize resets the screen and runs Search unless the form is
' being left. Search turns Skip and Take into find criteria, fills the local recepciontareas table
' and updates the range label. The paging buttons move Skip by Take and search again. AbrirTarea
' builds a task from the current grid row plus the matching entry of the last result array,
' resumes it on the service and hands it to the LPN form; PauseTask and CompleteTask are public so
' other code can pause or finish the task.
Imports Dalvodex.NET.Utilities
Imports System.Data.SqlServerCe
Imports System.Web.Services.Protocols
Imports Dalvodex.NET.Message
Imports Dalvodex.NET

Imports DalvoDex.BrireRa
Imports DalvoDex._Definitions

Public Class RecepcionTareasPorDocumentoFrm

#Region "Global"
    ''' <summary>
    ''' Created once in the Load handler; Search, AbrirTarea and the paging handlers all go through
    ''' this instance.
    ''' </summary>
    Private DalvodexAMService As BrireRa.DalvodexAMService
    Private Item As VmtItemsVo4SDO
    ''' <summary>
    ''' One-based position of the first row of the current page; 1 means the first page.
    ''' </summary>
    Private Skip As Integer
    ''' <summary>
    ''' Page size, sent as fetchSize and used to decide whether a further page can be requested.
    ''' </summary>
    Private Take As Integer = 20
    ''' <summary>
    ''' Number of rows the latest search put into the table, so it never exceeds Take; it is not a
    ''' total on the server.
    ''' </summary>
    Private EstimateRowCount As Long
    
    'Variables para EXCLUIR el campo unidades(Piezas) de recepcion
    Dim strUbicacion As String = String.Empty
    ''' <summary>
    ''' Search sets these to "N" before every query.
    ''' </summary>
    Dim strMuelleEntrada As String = String.Empty
    Dim strMuelleSalida As String = String.Empty
    Dim strId As String = String.Empty

    ' variables para ordenamiento
    Dim strOrdenamiento As String = ""
    ''' <summary>
    ''' Only read by the ordering handlers, and nothing shown sets it to True, so ordering entries
    ''' are appended without a comma.
    ''' </summary>
    Dim boolOrdenamiento As Boolean = False
    Dim numColumna As Integer = 0

    Dim strLoactionType As String = String.Empty
    Dim lnLocationId As Long = 0
    Dim strNombreColumna As String = ""
    ''' <summary>
    ''' Grid row last picked by AbrirTarea.
    ''' </summary>
    Dim RowRecepcion As ConsultaDataSet.recepciontareasRow = Nothing
    ''' <summary>
    ''' Result array of the most recent Search; AbrirTarea reads the order id from it, so it must
    ''' come from the same search as the rows in the grid.
    ''' </summary>
    Dim Tarea As VmtInboundTaskVo1SDO()

#End Region

    ''' <summary>
    ''' Resources are applied once at construction; the per-visit state is reset in Initialize.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        SetResources()
    End Sub

    ''' <summary>
    ''' Load runs once, before the first display, so the data source, the service instance and Skip
    ''' = 1 are set only at that point; later visits go through Initialize.
    ''' </summary>
    Private Sub RecepcionTareasPorDocumentoFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Me.bsResultado.DataSource = Me.dsConsulta
            ' Crer una instancia del servico web
            DalvodexAMService = New DalvoDex.BrireRa.DalvodexAMService

            ' Dar un valor inicial para skip
            Skip = 1

            ' Both paging buttons start disabled; Search enables Next once a full page is loaded.
            EstimateRowCount = 0
            BtnPreviousRange.Enabled = False
            BtnNextRange.Enabled = False

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub SetResources()
        Me.Text = My.Resources.MobileLang.AppName
        LblTitle.Text = My.Resources.MobileLang.RecepcionTareasTitleLbl
        MIBackForm.Text = My.Resources.MobileLang.AppBackFormBtn
    End Sub

    ''' <summary>
    ''' Clears the previous results and resets the user label, the code box, the range label and the
    ''' ordering text. When boolAtras is True (as passed by MIBackForm_Click when leaving), no
    ''' search is run. Skip keeps its value here, so a new visit queries the page it was last on.
    ''' </summary>
    Public Sub Initialize(Optional boolAtras As Boolean = False)

        Me.dsConsulta.recepciontareas.Clear()
        LblCurrentUser.Text = ctx.TscUser.UsrName
        ApplyRole()
        SetGrid()
        txtCodigo.Text = String.Empty

        '-------------------------
        lblEstado.Text = String.Empty
        LblRange.Text = "0 - 0 de 0"

        '-------------------------
        strOrdenamiento = ""
        lblOrdenamiento.Text = "Por Defecto"

        '-------------------------
        txtCodigo.Focus()

        If boolAtras = False Then

            Me.Search()

        End If

    End Sub

    Public Sub ApplyRole()

    End Sub

    ''' <summary>
    ''' Shows the shared menu form and hides this one without closing it, so its state stays for the
    ''' next visit.
    ''' </summary>
    Private Sub BackForm_Action()
        _Definitions._FuntionsMenuFrm.Show()
        _Definitions._FuntionsMenuFrm.BringToFront()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Busqueda de tareas de recepcion
    ''' </summary>
    Private Sub Search()

        ' The cursor stays as a wait cursor until the Finally block restores it, whatever the
        ' outcome.
        Try
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            Dim strQuery As String
            Dim strBuscaCodigo As String

            ' ponder el campo excluir a 'N'
            strUbicacion = "N"
            strMuelleEntrada = "N"
            strMuelleSalida = "N"

            Dim searchRow As ConsultaDataSet.materialesRow = Nothing
            Dim strConcat As String = "|"
            Dim intFind As Integer = 0
            Dim aryFind() As String = Nothing
            Dim strFind As String

            Dim criteria As BrireRa.FindCriteria
            Dim _findCriteria As New BrireRa.FindCriteria
            ' Pages hold Take rows.
            _findCriteria.fetchSize = take
            ' The one-based Skip maps to the zero-based fetchStart, e.g. Skip 21 gives fetchStart
            ' 20.
            If Me.skip = 1 Then
                _findCriteria.fetchStart = 0
            Else
                _findCriteria.fetchStart = Me.skip - 1
            End If
            criteria = _findCriteria
            Dim findCtrl As New BrireRa.FindControl
            findCtrl.retrieveAllTranslations = False

            'Borrar la tablas locales recepciontareas antes de realizar la consulta.
            Me.dsConsulta.recepciontareas.Clear()

            ' Filters by owner, depot and the typed code, starting at fetchStart. If the service
            ' returns Nothing, the table stays cleared, while EstimateRowCount and the range label
            ' keep their earlier values.
            Tarea = DalvodexAMService.findVmtInboundTaskVo1Criteria(criteria, _
                                                                   ctx.TmtOwner.OwnId, _
                                                                   ctx.TmtDepot.DptId, _
                                                                   txtCodigo.Text.ToString, _
                                                                   findCtrl)

            ' Each returned task becomes one row; text fields pass through SetValores, so a
            ' Nothing value from the service is stored as an empty string. The fourth column is
            ' always stored empty.
            If Tarea IsNot Nothing Then
                Dim row2 As BrireRa.VmtInboundTaskVo1SDO
                For Each row2 In Tarea
                    ' població el dataset
                    Me.dsConsulta.recepciontareas _
                         .AddrecepciontareasRow(row2.TskId, _
                                                row2.TskName, _
                                                SetValores(row2.TskUsername), _
                                                "", _
                                                SetValores(row2.TstName), _
                                                SetValores(row2.IboOrder), _
                                                row2.TskRefId, _
                                                SetValores(row2.ElapsedTime), _
                                                SetValores(row2.PtfDescription), _
                                                row2.TskPriority, _
                                                SetValores(row2.IbtDescription))
                Next
                ' Esttabalece el total de renglones del resultado de busqueda
                Me.EstimateRowCount = Me.dsConsulta.recepciontareas.Count

                'Mostrar el número de artículos encontrados 
                If Me.skip = 1 Then
                    ' On the first page the upper bound is capped by the rows loaded, e.g. 7 rows
                    ' with Take 20 gives "1 al 7 de 7".
                    Me.LblRange.Text = String.Format("{0} al {1} de {2}", _
                                                 Me.skip, _
                                                 Math.Min(Me.take, Me.EstimateRowCount), _
                                                 Me.EstimateRowCount)
                Else
                    Me.LblRange.Text = String.Format("{0} al {1} de {2}", _
                                                 Me.skip, _
                                                 Math.Min(Me.skip + Me.take, Me.EstimateRowCount), _
                                                 Me.EstimateRowCount)
                End If

            End If

            'enable/disable buttons
            Me.BtnNextRange.Enabled = (Me.EstimateRowCount >= Me.take)

        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' IIf returns Object and the result is converted back to String: Nothing or "" gives "", and
    ''' any other text is returned as it is.
    ''' </summary>
    Private Function SetValores(ByVal strCampo As String) As String
        Return IIf(String.IsNullOrEmpty(strCampo), "", strCampo)
    End Function

    ''' <summary>
    ''' Clears both the columns and the rows of the materiales table; the recepciontareas table
    ''' bound to the grid is cleared in Initialize and Search.
    ''' </summary>
    Private Sub SetGrid()
        Me.dsConsulta.materiales.Columns.Clear()
        Me.dsConsulta.materiales.Rows.Clear()
    End Sub

    ''' <summary>
    ''' Clears only the code box and status label; the grid keeps its rows until the next search.
    ''' </summary>
    Private Sub ClearItem()
        Me.txtCodigo.Text = String.Empty

        Me.lblEstado.Text = String.Empty
    End Sub

#Region "Restaurar"

    ''' <summary>
    ''' Restaurar la vista
    ''' </summary>
    Private Sub Restaurar()
        ' Drops the ordering text and searches again at the current Skip, with the code box as it
        ' is.
        Try
            strOrdenamiento = String.Empty
            Me.Search()

        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Evento que realiza la restauración de la vista
    ''' </summary>
    Private Sub BtnRefresh_Click(sender As Object, e As EventArgs) Handles BtnRefresh.Click
        ' A refresh with an empty code box does nothing.
        If (String.IsNullOrEmpty(txtCodigo.Text) = False) Then
            Me.Restaurar()
        End If
    End Sub

#End Region

#Region "Menú contextual"
    ''' <summary>
    ''' Menu Contextual
    ''' </summary>
    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As EventArgs) Handles contextMenu1.Popup
        Try

            If dsConsulta.materiales.Rows.Count > 0 Then

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

#End Region

    ''' <summary>
    '''Reinicia la paginación y restaura la vista
    ''' </summary>
    Private Sub btnRestaurar_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Goes back to the first page before searching again.
        Me.skip = 1
        Restaurar()

    End Sub

    Private Sub BtnPreviousRange_Click(sender As Object, e As EventArgs) Handles BtnPreviousRange.Click
        Try
            ' Goes back one page only if the result stays at row 1 or later, e.g. Skip 41 becomes
            ' 21 and Skip 21 becomes 1, while at Skip 1 nothing is searched.
            If ((Me.skip - Me.take) >= 1) Then
                Me.skip -= Me.take
                Me.Search()
            End If

            'enable/disable buttons
            Me.BtnPreviousRange.Enabled = ((Me.Skip - Me.Take) >= 1)
            Me.BtnNextRange.Enabled = (Me.EstimateRowCount >= Me.take)

        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try

    End Sub

    Private Sub BtnNextRange_Click(sender As Object, e As EventArgs) Handles BtnNextRange.Click

        Try
            ' Moves forward only while the last page loaded was full.
            If (Me.EstimateRowCount >= Me.take) Then
                ' Advances one page, e.g. from Skip 1 to Skip 21, which Search sends as fetchStart
                ' 20.
                Me.skip += Me.take
                Me.Search()
            End If

            'enable/disable buttons
            Me.BtnPreviousRange.Enabled = ((Me.skip - Me.take) >= 1)
            Me.BtnNextRange.Enabled = (Me.EstimateRowCount >= Me.take)

        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try

    End Sub

#Region "Ordenamiento"

    ''' <summary>
    ''' Reads the current grid column and adds "n ASC" to the ordering text when that column's digit
    ''' is not in it yet: Split gives a single part when the character is absent. For example, ""
    ''' with column 2 becomes "2 ASC", and pressing again on column 2 leaves it unchanged. It then
    ''' searches again.
    ''' </summary>
    Private Sub btnOrdenAscendente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            'obtnetmos el valor del número de la columna
            numColumna = dtgResultado.CurrentCell.ColumnNumber

            'validares si previamente esta ordenado por la columna 
            If (strOrdenamiento.Split(CChar(CStr(numColumna))).Length = 1) Or (String.IsNullOrEmpty(strOrdenamiento)) Then

                'Aquí la ordenación será por un campo más 
                If boolOrdenamiento = True Then
                    strOrdenamiento = strOrdenamiento & ","
                End If

                'obtenemos la cadena de ordenamiento con su tipo 
                strOrdenamiento = strOrdenamiento & numColumna & " ASC"


            End If

            'reejecuatmos el datagrid
            Me.Search()

        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Same check as the ascending handler, appending "n DESC" instead; a column already in the
    ''' text keeps its first direction.
    ''' </summary>
    Private Sub btnOrdenDescendente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            'obtenemos el valor del número de la coulmna
            numColumna = dtgResultado.CurrentCell.ColumnNumber

            'validamos si previamente esta ordenado por la columna
            If (strOrdenamiento.Split(CChar(CStr(numColumna))).Length = 1) Or (String.IsNullOrEmpty(strOrdenamiento)) Then

                'aqui la ordenación será por un campo más
                If boolOrdenamiento = True Then
                    strOrdenamiento = strOrdenamiento & ","
                End If

                'obtenemos la caenad de ordenamiento con su tipo
                strOrdenamiento = strOrdenamiento & numColumna & " DESC"
            End If

            'reejecutmos el datagrid
            Me.Search()

        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try

    End Sub
#End Region

    ''' <summary>
    ''' Initialize(True) clears the screen without querying the service before control returns to
    ''' the menu.
    ''' </summary>
    Private Sub MIBackForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MIBackForm.Click
        ' Back to Form
        Initialize(True)
        BackForm_Action()
    End Sub

    Private Sub MCAbrir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MCAbrir.Click
        Try
            AbrirTarea()
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    '''Abre el detalle de la tarea
    ''' </summary>
    Private Sub MitAbrir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MitAbrir.Click
        Try
            AbrirTarea()
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' A task is opened only when the grid has focus and the binding source has a current row;
    ''' otherwise the user is warned.
    ''' </summary>
    Private Sub AbrirTarea()
        Try
            Dim task As BrireRa.VmtTasksVo1SDO

            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            If Me.dtgResultado.ContainsFocus Then
                RowRecepcion = Nothing
                ' The bound item is a DataRowView, and its Row is the typed recepciontareas row
                ' whose fields are copied into the task.
                If bsResultado.Current IsNot Nothing Then RowRecepcion = CType(bsResultado.Current, DataRowView).Row
                If RowRecepcion IsNot Nothing Then
                    task = New BrireRa.VmtTasksVo1SDO
                    task.TskId = RowRecepcion.TskId
                    task.TskName = RowRecepcion.TskName
                    task.TskUsername = RowRecepcion.TskUsername
                    task.TskDescription = RowRecepcion.TskDescription
                    ' Depot and owner come from the session context, not from the grid row.
                    task.TskDepotId = ctx.TmtDepot.DptId
                    task.TskOwnerId = ctx.TmtOwner.OwnId
                    task.TskState = RowRecepcion.TskState
                    task.TskRefId = RowRecepcion.TskRefId
                    ' The grid row holds no order id; the search result of the same task has it.
                    task.TskOrderId = Array.Find(Tarea, Function(t) t.TskId = RowRecepcion.TskId).TskOrderId

                    ' The task is resumed on the service before the LPN form is shown. If this
                    ' call throws, the form is not opened and the exception reaches the menu
                    ' handler's message box.
                    DalvodexAMService.TmtInboundTasksResume(ctx.TmtOwner.OwnId, ctx.TmtDepot.DptId, task.TskId, ctx.TscUser.UsrId, ctx.TscUser.UsrName)

                    'crear una instancia del formulario de LPN
                    If _Definitions._InboundOrderLpnCodeFrm Is Nothing Then
                        _Definitions._InboundOrderLpnCodeFrm = New InboundOrderLpnCodeFrm()
                    End If

                    _Definitions._InboundOrderLpnCodeFrm.Initialize(task, Me)
                    _Definitions._InboundOrderLpnCodeFrm.Show()
                    _Definitions._InboundOrderLpnCodeFrm.BringToFront()
                Else
                    MessageBox.Show("Es necesario seleccionar una tarea", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            Else
                MessageBox.Show("Es necesario seleccionar una tarea", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

        Catch ex As Exception
            ' Rethrows to MCAbrir_Click or MitAbrir_Click, which show the message; the Finally
            ' block restores the cursor first.
            Throw ex
        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub btnBorrarCodigo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBorrarCodigo.Click
        Try
            ClearItem()
        Catch ex As Exception
            Throw ex

        End Try

    End Sub

    Private Sub txtCodigo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyUp
        Try
            ' Enter searches with the current Skip and ordering, without going back to the first
            ' page.
            If e.KeyCode = Keys.Enter Then
                Search()
            End If

        Catch ex As Exception
            Throw ex

        End Try


    End Sub
    'esta es la segunda pantlla pausas y completar tareas
    Public Sub PauseTask(Task As BrireRa.VmtTasksVo1SDO)
        ' Pauses through ServiceMobile rather than the form's own service instance; errors are
        ' shown to the user and not passed to the caller.
        Try
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            ServiceMobile.TmtTasksPause(Task.TskId, ctx.TscUser.UsrName)


        Catch ex As Exception
            Debug.WriteLine(ex.Message)
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Returns True when the service call completes and False after showing the error. The Finally
    ''' block runs Search in both cases, so the list is reloaded either way; Search handles its own
    ''' exceptions, so the Finally block does not change the result.
    ''' </summary>
    Public Function CompleteTask(Task As BrireRa.VmtTasksVo1SDO) As Boolean
        Try
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            ServiceMobile.TmtTasksComplete(Task.TskId, ctx.TscUser.UsrName)

            Return True
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            Return False
        Finally
            Me.Search()
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try

    End Function


End Class
