' Screen where the operator scans an LPN code and then item codes, and ticks the regulatory work
' lines of each item. While no LPN is loaded, an entered code goes to a background worker. The
' worker fetches the LPN, a first page of its items, the total row count, the LPN's work lines and
' their task. On completion the form draws one panel per item and a page navigator. Each later
' code is looked up in the task's inbound order, and one check box is listed per matching work
' line; Accept sends the ticks back. Menu items close the container at a chosen location, complete
' the task through the parent form, or pause it and return to the functions menu.
Imports DalvoDex.BrireRa
Imports System.ComponentModel
Imports LanveTec
Imports DalvoDex.Extensions.MobileTools
Imports DalvoDex.Common
Imports System.Drawing


Public Class RegulatoryCodeFrm



#Region "Declaraciones"

    ''' <summary>
    ''' Service client used by SearchSku to resolve an entered code against the order lines of the
    ''' task.
    ''' </summary>
    Private DalvodexAMService As New DalvoDex.BrireRa.DalvodexAMService
    ''' <summary>
    ''' Panels built at run time, keyed by the CountPanel value current when each was made;
    ''' RefreshLpnItemList empties it before each new load.
    ''' </summary>
    Private HPanels As New System.Collections.Hashtable
    ''' <summary>
    ''' Next key for HPanels; ClearForm resets it to 0, so keys restart with each new search.
    ''' </summary>
    Dim CountPanel As Integer = 0
    ''' <summary>
    ''' Vertical offset added to 163 for the combo boxes made by LoadControlsVariables.
    ''' </summary>
    Dim numPosicionYDefecto As Integer = CType(21, Integer)
    ''' <summary>
    ''' Starts as the task given to Initialize, but mBW_DoWork replaces it with the task of the
    ''' loaded LPN's first work line.
    ''' </summary>
    Private Task As VmtTasksVo1SDO
    ''' <summary>
    ''' Code last sent to the background load; CerrarLpn closes the container under this code.
    ''' </summary>
    Private CodeLpn As String
    ''' <summary>
    ''' Item list values per list id, fetched on first use by InitializeField and reused afterwards.
    ''' </summary>
    Private AttrubuteLists As New System.Collections.Hashtable
    Private ItemId As Int64 = 0
    Private InOrderId As Int64 = 0
    Private Const FetchStart As Integer = 0
    ''' <summary>
    ''' Page size of the LPN item query: one load brings at most 5 items.
    ''' </summary>
    Private Const FetchSize As Integer = 5
    ''' <summary>
    ''' Start row of the current page, written by mBW_DoWork and read by mBW_RunWorkerCompleted for
    ''' the navigator text.
    ''' </summary>
    Private CurrentIndex As Integer
    ''' <summary>
    ''' Flag values compared with work line and read-only fields, and written by Guardar for each
    ''' tick.
    ''' </summary>
    Private Const Yes As String = "Y"
    Private Const No As String = "N"
    ''' <summary>
    ''' Caller form; MitFinalizarTarea_Click only completes the task when it is one of two known
    ''' form types.
    ''' </summary>
    Private _FrmPadre As Form = Nothing
    Dim SerialNumbers As List(Of String)

    'Variables 
    Private ItemLine() As String
    Dim MaiPackaging As Decimal = 0
    Dim UomHandlingId As String = String.Empty
    Dim UomHandlingDescription As String = String.Empty
    Dim UomInboundId As String = String.Empty
    Dim UomInboundDescription As String = String.Empty
    Dim UomInboundEachValue As Decimal = 0
    Dim UomPackingId As String = String.Empty
    Dim UomPackingDescription As String = String.Empty
    Dim MaiSerialNumber As String = String.Empty
    Dim MaiLot As String = String.Empty
    Dim MaiCreatedDate As String = String.Empty
    Dim MaiExpiryDate As String = String.Empty
    Dim MaiWeighing As String = String.Empty
    Dim numInboundQty As Decimal = 0
    Dim numAltQty As Decimal = 0
    Dim UomPackingEachValue As Decimal = 0

    ''' <summary>
    ''' Only one load can run at a time, since RunWorkerAsync throws while the worker is busy.
    ''' </summary>
    Private mBW As BackgroundWorker 'A background process to load the Item List
    ''' <summary>
    ''' Nothing until a code loads an LPN; SearchSku reads the next code as an LPN code while this
    ''' is Nothing, and as an item code afterwards.
    ''' </summary>
    Private Lpn As VinLpnsVo6SDO
    ''' <summary>
    ''' Page of items drawn by AddRef; LpnItemsCount holds the total rows for the same code and SKU
    ''' filter.
    ''' </summary>
    Private LpnItems() As VinLpnItemsVo4SDO
    Private LpnItemsCount As Long
    ''' <summary>
    ''' SKU filter for the item queries; SearchSku passes none, so the whole container is listed.
    ''' </summary>
    Private SkuValue As String
    ''' <summary>
    ''' Work lines of the loaded LPN; SearchSku builds check boxes from them and Guardar fetches
    ''' them again after saving.
    ''' </summary>
    Private WorkLines() As VibInboundworkTasklinesVo2SDO

#End Region


#Region "Form Control"

    ''' <summary>
    ''' Texts are set and the worker's handlers are attached once here, so RefreshLpnItemList can
    ''' start the worker at any later time.
    ''' </summary>
    Public Sub New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        SetResources()
        InitBW()
    End Sub

    ''' <summary>
    ''' Caption and title come from the localized MobileLang resources.
    ''' </summary>
    Private Sub SetResources()
        Me.Text = My.Resources.MobileLang.AppName
        Me.LblTitle.Text = My.Resources.MobileLang.InboundOrderFrmTitleLbl

    End Sub

    ''' <summary>
    ''' Needs ctx.TscUser to be set. It also clears the sample code the designer leaves in
    ''' TxtCodigo. The first code read is then the LPN, whose work lines give the task.
    ''' </summary>
    Public Sub Initialize(ByVal Task As VmtTasksVo1SDO, ByVal FrmPadre As Form, ByVal Code As String)
        ' The task given here is kept only until the first LPN load replaces it with the task of
        ' the LPN's work lines.
        Me.Task = Task
        Me._FrmPadre = FrmPadre
        Me.Lpn = Nothing
        ClearForm()
        Me.LblTaskId.Text = ""
        Me.LblTaskNavigator.Text = ""
        Me.LblCurrentUser.Text = ctx.TscUser.UsrName
        Me.TxtCodigo.Text = ""
    End Sub


#End Region


#Region "Metodos"

    Private Sub ClearPanel()
        SkuValue = ""
    End Sub

    ''' <summary>
    ''' Builds one summary panel for an LPN, with the code in bold dark blue, the description and a
    ''' separator line. The panel is docked at the top of PnlDetail and recorded in HPanels. Errors
    ''' are only written to debug output, so a failed build shows no message.
    ''' </summary>
    Private Sub AddLPN(ByVal o As VinLpnsVo6SDO, ByVal Section As String)

        Try

            ' The key is taken before the panel is built; Hashtable.Add throws on a key already
            ' present, and the catch below then only logs it, while the panel, already parented,
            ' stays on screen.
            Dim ind As Int32 = CountPanel
            CountPanel += 1

            Dim LpnInfoPnl As New Panel


            Dim LpnInspectionLbl As New Label
            Dim LpnInspectionValueLbl As New Label
            Dim LpnInfoLineLbl As New Label

            'Panel

            LpnInfoPnl.Controls.Add(LpnInspectionLbl)
            LpnInfoPnl.Controls.Add(LpnInspectionValueLbl)
            LpnInfoPnl.Controls.Add(LpnInfoLineLbl)


            LpnInfoPnl.Dock = DockStyle.Top
            LpnInfoPnl.Name = "LpnInfoPnl"
            LpnInfoPnl.Tag = New DateTime(2013, 8, 23, 12, 8, 2, 907)
            ' Setting Parent adds the panel to PnlDetail at once; ClearForm later removes the
            ' controls past the first eight of PnlDetail.
            LpnInfoPnl.Parent = PnlDetail

            'LpnInspectionLbl
            LpnInspectionLbl.Font = New Drawing.Font("Tahoma", 8.6!, Drawing.FontStyle.Bold)
            LpnInspectionLbl.ForeColor = System.Drawing.Color.DarkBlue
            LpnInspectionLbl.Name = "LpnInfoCodeLblValue"
            LpnInspectionLbl.Text = o.LpnCode

            'LpnInspectionValueLbl
            LpnInspectionValueLbl.ForeColor = System.Drawing.Color.Black
            LpnInspectionValueLbl.Name = "LpnInfoDescriptionLblValue"
            LpnInspectionValueLbl.Text = o.LpsDescription

            'LpnInfoLineLbl
            LpnInfoLineLbl.Dock = DockStyle.Bottom
            LpnInfoLineLbl.Font = New Drawing.Font("Tahoma", 9, Drawing.FontStyle.Bold)
            LpnInfoLineLbl.ForeColor = System.Drawing.Color.DarkGray
            LpnInfoLineLbl.Name = "LpnInfoLineLbl"
            LpnInfoLineLbl.Text = "__________________________________"
            LpnInfoLineLbl.TextAlign = ContentAlignment.TopCenter

            HPanels.Add(ind, LpnInfoPnl)

        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Draws one 40-pixel row in pnlRegulatory for an LPN item. The SKU and description sit on the
    ''' top line at y 0, and the quantity and unit on the second line at y 14. A 12-pixel separator
    ''' is docked at the bottom. The item record is kept in Tag, and a context menu offers a
    ''' localized detail entry.
    ''' </summary>
    Private Sub AddRef(ByVal o As VinLpnItemsVo4SDO)

        Try

            Dim ind As Int32 = CountPanel
            CountPanel += 1

            Dim ItemInfoPnl As New Panel
            Dim ItemInfoDescriptionLblValue As New Label
            Dim ItemInfoCodeLblValue As New Label
            Dim ItemInfoQtyLblValue As New Label
            Dim ItemInfoUomLblValue As New Label
            Dim ItemInfoLineLbl As New Label

            ' A fresh menu is built for each panel, so every row has its own menu instance.
            Dim ViewDetailMenu As New ContextMenu
            Dim MIViewDetail As New MenuItem
            MIViewDetail.Text = My.Resources.MobileLang.ViewDetailSkuSelectLbl
            ViewDetailMenu.MenuItems.Add(MIViewDetail)

            'Panel
            ItemInfoPnl.Controls.Add(ItemInfoCodeLblValue)
            ItemInfoPnl.Controls.Add(ItemInfoDescriptionLblValue)
            ItemInfoPnl.Controls.Add(ItemInfoQtyLblValue)
            ItemInfoPnl.Controls.Add(ItemInfoUomLblValue)
            ItemInfoPnl.Controls.Add(ItemInfoLineLbl)
            ItemInfoPnl.ContextMenu = ViewDetailMenu

            ItemInfoPnl.Dock = DockStyle.Top
            ItemInfoPnl.Location = New Drawing.Point(0, 0)
            ItemInfoPnl.Height = 40
            ItemInfoPnl.Name = "ItemInfoPnl"
            ' Keeps the whole item record on the panel, so code holding the panel can reach the
            ' item through Tag.
            ItemInfoPnl.Tag = o
            ItemInfoPnl.Parent = pnlRegulatory

            'ItemInfoCodeLblValue
            ItemInfoCodeLblValue.Font = New Drawing.Font("Tahoma", 8.0!, Drawing.FontStyle.Bold)
            ItemInfoCodeLblValue.ForeColor = System.Drawing.Color.DarkBlue
            ItemInfoCodeLblValue.Name = "ItemInfoCodeLblValue"
            ' Two columns: x 2 with width 80 for code and quantity, and x 82 with width 156 for
            ' description and unit, 238 pixels in all.
            ItemInfoCodeLblValue.Bounds = New Rectangle(2, 0, 80, 14)
            ItemInfoCodeLblValue.Text = o.MaiSku

            'ItemInfoDescriptionLblValue
            ItemInfoDescriptionLblValue.ForeColor = System.Drawing.Color.Black
            ItemInfoDescriptionLblValue.Name = "ItemInfoDescriptionLblValue"
            ItemInfoDescriptionLblValue.Bounds = New Rectangle(82, 0, 156, 14)
            ItemInfoDescriptionLblValue.Text = o.MaiDescription

            'ItemInfoQtyLblValue
            ItemInfoQtyLblValue.ForeColor = System.Drawing.Color.Black
            ItemInfoQtyLblValue.Name = "ItemInfoQtyLblValue"
            ItemInfoQtyLblValue.Bounds = New Rectangle(2, 14, 80, 14)
            ' LpiQty is turned into text by implicit conversion.
            ItemInfoQtyLblValue.Text = o.LpiQty

            'ItemInfoUomLblValue
            ItemInfoUomLblValue.ForeColor = System.Drawing.Color.Black
            ItemInfoUomLblValue.Name = "ItemInfoUomLblValue"
            ItemInfoUomLblValue.Bounds = New Rectangle(82, 14, 156, 14)
            ItemInfoUomLblValue.Text = o.UomDescription

            'ItemInfoLineLbl
            ItemInfoLineLbl.Dock = DockStyle.Bottom
            ItemInfoLineLbl.Font = New Drawing.Font("Tahoma", 8, Drawing.FontStyle.Bold)
            ItemInfoLineLbl.ForeColor = System.Drawing.Color.DarkGray
            ItemInfoLineLbl.Name = "ItemInfoLineLbl"
            ItemInfoLineLbl.Height = 12
            ItemInfoLineLbl.Text = "__________________________________"
            ItemInfoLineLbl.TextAlign = ContentAlignment.TopCenter

            HPanels.Add(ind, ItemInfoPnl)

        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try

    End Sub

    Private Sub BtnChild_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub BtnBackChild_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Removes the dynamic controls past the first eight of PnlDetail, empties pnlRegulatory,
    ''' resets CountPanel and focuses the code box. Lpn and HPanels are left as they are.
    ''' </summary>
    Private Sub ClearForm()
        If PnlDetail.Controls.Count > 7 Then
            ' Removes from the end: with 11 controls pos starts at 10, and the loop runs for i = 8
            ' to 10, removing indices 10, 9 and 8, which leaves 8. The loop bound is fixed when
            ' the loop starts, so lowering pos does not shorten it.
            Dim pos As Int32 = PnlDetail.Controls.Count - 1
            For i As Integer = 8 To pos
                PnlDetail.Controls.RemoveAt(pos)
                pos = pos - 1
            Next
        End If
        CountPanel = 0
        ' Drops both LPN item panels and check boxes, so a new search starts from an empty list.
        Me.pnlRegulatory.Controls.Clear()
        Me.TxtCodigo.Focus()
        PnlDetail.Visible = True
    End Sub

    ''' <summary>
    ''' Needs a loaded LPN. After a Yes (No is the default button), it opens the task's container on
    ''' the server; any failure is shown in a message box.
    ''' </summary>
    Private Sub BtnOpenContainer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Lpn Is Nothing Then
            Return
        End If

        Try
            If MessageBox.Show(My.Resources.MobileLang.AppOpenContainerQuestionMessage, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question,
                                MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                ServiceMobile.OpenInboundTaskContainer(CLng(Task.TskId), Lpn.LpnId.Value, ctx.TscUser.UsrName)

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub BtnCloseContainer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Lpn Is Nothing Then
            Return
        End If


        ' Closing needs at least one child; with none, an information message is shown and nothing
        ' is sent.
        Try
            'SOLO SI EXISTE UN NUMERO DE CONTENEDOR
            If Lpn.LpnChilds = 0 Then
                MessageBox.Show(My.Resources.MobileLang.AppCloseContainerEmptyMessage, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
                Return
            End If


            If MessageBox.Show(My.Resources.MobileLang.AppCloseContainerQuestionMessage, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question,
                                MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

                'UBICAR EL CONTENEDOR 
                Dim LocationFrm As New InputBoxLocationFrm(My.Resources.MobileLang.InboundOrderFrmOrderLocationConfirm & vbLf & Task.TskNotes, False, True, True)
                ' The dialog returns the chosen location, or Nothing when cancelled, in which case
                ' the method ends with nothing sent.
                Dim Locations As VlyLocationsVo1SDO = LocationFrm.ShowDialog()
                LocationFrm.Dispose()

                'si la operacion es aceptada o fue cancelada
                If Locations Is Nothing Then
                    Return
                End If


                Dim locType As String = Locations.LocType
                Dim locRef As Int64 = Locations.LocReference


                'Tercer paso materializar por que la operacion fue aceptada
                'Mostrar imagen que esta procesando
                Cursor.Current = Cursors.WaitCursor

                ' Here the container id is sent as the text of LpnId, while CerrarLpn sends the
                ' entered code.
                ServiceMobile.CloseInboundTaskContainer(ctx.TmtOwner.OwnId, ctx.TmtDepot.DptId, CLng(Task.TskId), CStr(Lpn.LpnId.Value), locType, locRef, ctx.TscUser.UsrName)

                ' After closing, the screen is cleared but Lpn stays set.
                ClearForm()
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            Cursor.Current = Cursors.Default

        End Try
    End Sub


    ''' <summary>
    ''' Opens the item entry form for the current task and LPN, and on OK reloads the first page of
    ''' the same LPN. Lpn must be loaded, because its code is read here; otherwise the error lands
    ''' in the message box below.
    ''' </summary>
    Private Sub BtnAddItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            Dim frm As New InboundOrderItemFrm
            frm.Initialize(Task, Lpn)
            Dim lpnCode As String = Lpn.LpnCode
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                MsgBox(My.Resources.MobileLang.InboundOrderFrmOrderSuccessfully)
                ' Index 0 restarts the list at the first page.
                RefreshLpnItemList(0, lpnCode)
            End If
            frm.Dispose()

        Catch ex As Exception
            'Cerrar la ventana el producto/tarea puede estar bloqueado por otro usuario
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Pauses the task after a confirmation whose default answer is No, then returns to the
    ''' functions menu.
    ''' </summary>
    Private Sub MIBackForm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MitMainMenu.Click

        If MessageBox.Show(My.Resources.MobileLang.AppPauseTaskQuestionMessage, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then
            'Abort
        Else
            BackForm_Action(True)
        End If
    End Sub

    ''' <summary>
    ''' Pauses only when asked to and a task is set, then shows the shared functions menu and hides
    ''' this form. The form is not closed, so its fields remain until the next Initialize.
    ''' </summary>
    Private Sub BackForm_Action(ByVal IsPause As Boolean)
        If IsPause AndAlso Task IsNot Nothing Then ServiceMobile.TmtTasksPause(Task.TskId, ctx.TscUser.UsrName)
        _Definitions._FuntionsMenuFrm.Show()
        _Definitions._FuntionsMenuFrm.BringToFront()

        Me.Hide()

    End Sub

    ''' <summary>
    ''' DoWork runs on a pool thread, and RunWorkerCompleted runs back on the UI thread once DoWork
    ''' has ended.
    ''' </summary>
    Private Sub InitBW()
        ' A new instance of background worker.
        mBW = New System.ComponentModel.BackgroundWorker()

        ' Setting the events that will be using the Background worker. 

        'This event will be raised once the process of a DoWorkEventArgs has been completed. 
        'Its useful to execute some code once the proccess had completed.
        AddHandler mBW.RunWorkerCompleted, AddressOf mBW_RunWorkerCompleted


        ' DoWork only calls the service and stores the results in fields; all drawing waits for
        ' RunWorkerCompleted.
        AddHandler mBW.DoWork, AddressOf mBW_DoWork


        mBW.WorkerReportsProgress = True
        mBW.WorkerSupportsCancellation = True
    End Sub

    ''' <summary>
    ''' Starts an LPN load: clears the item list, stores the code and SKU filter in fields for the
    ''' worker, and passes the start row as the argument. A second Enter during a load makes
    ''' RunWorkerAsync throw, and SearchSku's catch reports it.
    ''' </summary>
    Private Sub RefreshLpnItemList(ByVal CurrentIndex As Integer, ByVal LpnCode As String, Optional ByVal Sku As String = Nothing)
        ' update UI
        Windows.Forms.Cursor.Current = Cursors.WaitCursor

        'SOLO EL CONTENEDOR obtiene los elementos del contenedor sin filtrar por producto
        pnlRegulatory.Controls.Clear()
        HPanels.Clear()

        CodeLpn = LpnCode
        SkuValue = Sku

        mBW.RunWorkerAsync(CurrentIndex)

    End Sub

    ''' <summary>
    ''' Runs on the worker thread with the start row as its argument. It writes Lpn, LpnItems,
    ''' LpnItemsCount, WorkLines and possibly Task, and mBW_RunWorkerCompleted reads them. Any
    ''' exception ends the work and arrives there as e.Error.
    ''' </summary>
    Private Sub mBW_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        Try

            Dim CurrentIndex As Integer

            CurrentIndex = CType(e.Argument, Integer)
            Me.CurrentIndex = CurrentIndex

            Lpn = ServiceMobile.VinLpnsVo6GetList(ctx.TmtOwner.OwnId, ctx.TmtDepot.DptId, CodeLpn)

            'Carga cuantos elementos tiene el contenedor
            LpnItems = ServiceMobile.VinLpnItemsVo4GetList(CurrentIndex, FetchSize, ctx.TmtOwner.OwnId, ctx.TmtDepot.DptId, CodeLpn, SkuValue)

            LpnItemsCount = ServiceMobile.VinLpnItemsVo4RowCount(ctx.TmtOwner.OwnId, ctx.TmtDepot.DptId, CodeLpn, SkuValue)

            ' The LPN's work lines, and the regulatory task they belong to.
            If Lpn IsNot Nothing Then
                WorkLines = ServiceMobile.findVibVibInboundworkTasklinesVo2Criteria(Lpn.LpnId, ctx.TmtOwner.OwnId, ctx.TmtDepot.DptId, ctx.TscUser.UsrName)
                ' The task is taken from the first work line and replaces the one given to
                ' Initialize; when the lookup returns no lines, Task is left unchanged.
                If WorkLines IsNot Nothing Then Task = ServiceMobile.findVmtTasksVo1CriteriaByKey(WorkLines(0).IwtTaskId, ctx.TmtOwner.OwnId, ctx.TmtDepot.DptId, ctx.TscUser.UsrName)
            End If

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Runs on the UI thread after the load; a worker error is rethrown into the local catch and
    ''' shown in a message box.
    ''' </summary>
    Private Sub mBW_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)

        Try
            If e.Error IsNot Nothing Then Throw e.Error
            ' If no container or no items came back, no panels are added; the Finally block still
            ' restores the cursor. An unknown LPN code is told as an unknown code.
            If Lpn Is Nothing Then
                ' Lpn stays Nothing, so the next code entered is again read as an LPN code.
                MessageBox.Show("El código ingresado no existe", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                Return
            End If
            'update UI
            If LpnItems Is Nothing Then Return

            For Each inp As VinLpnItemsVo4SDO In LpnItems
                AddRef(inp)
            Next

            Dim count As Integer = LpnItems.Length
            ' Start 0 with 3 items and 3 rows shows "1 - 3 de 3"; start 5 with 5 items and 12 rows
            ' shows "6 - 10 de 12".
            Dim nextIndex As Integer = (CurrentIndex + (Math.Min(FetchSize, count)))
            LblTaskId.Text = Lpn.LpnCode
            LblTaskNavigator.Text = String.Format("{0} - {1} de {2}", CurrentIndex + 1, nextIndex, LpnItemsCount)
            ' Empties the code box so the next scan, now an item code, is read cleanly.
            TxtCodigo.Text = ""


        Catch ex As Exception
            Windows.Forms.Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Forgetting the LPN makes the next code load a new container.
    ''' </summary>
    Private Sub ClearCodigo()
        Me.Lpn = Nothing
        Me.TxtCodigo.Text = ""
        Me.TxtCodigo.Focus()
    End Sub

    ''' <summary>
    ''' Clear button: forgets the LPN and empties the screen, returning to the first step.
    ''' </summary>
    Private Sub BtnCodigoClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCodigoClear.Click
        Try
            ClearCodigo()
            ClearForm()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Errors from saving are shown with an information icon.
    ''' </summary>
    Private Sub MitAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MitAceptar.Click
        Try
            Guardar()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    ''' <summary>
    ''' Sends the ticks shown as "lineId:Y|N" pairs joined by ',', then reloads the LPN's work lines
    ''' so that the next code shows them.
    ''' </summary>
    Private Sub Guardar()
        Try
            Dim data As String = String.Empty
            For Each ctrl As Control In Me.pnlRegulatory.Controls
                ' Only check boxes count, so item panels from an LPN load add nothing.
                If TypeOf ctrl Is CheckBoxControl Then
                    data &= CType(ctrl, CheckBoxControl).Id & ":" & IIf(CType(ctrl, CheckBoxControl).Checked, Yes, No) & ","
                End If
            Next
            ServiceMobile.updateInboundWorkTaskLines(data, ctx.TscUser.UsrName)
            WorkLines = ServiceMobile.findVibVibInboundworkTasklinesVo2Criteria(Lpn.LpnId, ctx.TmtOwner.OwnId, ctx.TmtDepot.DptId, ctx.TscUser.UsrName)
            ClearForm()
            Me.TxtCodigo.Text = ""
        Catch ex As Exception
            Throw ex
        Finally
        End Try

    End Sub


    ''' <summary>
    ''' Formats a quantity as text: one figure with the handling unit when the handling and inbound
    ''' units match. Otherwise it gives whole packs plus a remainder in handling units, each on its
    ''' own line. Example: 25 with 12 per pack gives a line "2" with the pack unit, then a line "1"
    ''' with the handling unit; 24 gives the pack line only. No return type is given, so it returns
    ''' Object.
    ''' </summary>
    Private Function GetFormatQty(ByVal Cantidad As Decimal)
        Dim TextQty As String = String.Empty
        Dim qtyUom As Decimal = 0.0
        Dim qtyEach As Decimal = 0.0

        If UomHandlingId = UomInboundId Then
            TextQty = Cantidad & " " & UomHandlingDescription
        Else
            ' A pack size of zero makes this Decimal division throw.
            qtyUom = Math.Floor(Cantidad / UomPackingEachValue)
            qtyEach = Cantidad Mod UomPackingEachValue
            TextQty = vbLf & qtyUom & " " & UomPackingDescription.Trim

            If qtyEach > 0 Then
                TextQty = TextQty & vbLf & qtyEach & " " & UomHandlingDescription
            End If
        End If

        Return TextQty
    End Function

    ''' <summary>
    ''' Enter clears the screen before handling the code, so check boxes of the previous item are
    ''' gone before the new ones are added.
    ''' </summary>
    Private Sub TxtCodigo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtCodigo.KeyUp
        Try
            If e.KeyCode = Keys.Enter Then
                ClearForm()

                SearchSku()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Adds seven ComboBoxControl rows, Codigo_0 to Codigo_6, to PnlDetail. Docking to the top
    ''' decides where each row sits, so the Location set afterwards has no effect. Errors are passed
    ''' to the caller.
    ''' </summary>
    Private Sub LoadControlsVariables()
        Try
            Dim ctrl As ComboBoxControl = Nothing
            For pos As Integer = 0 To 6
                ctrl = New ComboBoxControl
                ctrl.Nombre = "Codigo_" & pos
                ctrl.Label.Text = ctrl.Nombre & ":"
                ctrl.Dock = DockStyle.Top
                LoadDataControls(ctrl)
                ctrl.Location = New Point(0, 163 + numPosicionYDefecto)
                Me.PnlDetail.Controls.Add(ctrl)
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

    Private Sub SearchSku()
        'En el pda debe ingresar el articulo para identificar si gestiona regulatorios
        '   o si se gestiona por descripcion
        Try
            Windows.Forms.Cursor.Current = Cursors.WaitCursor

            ' With no LPN loaded yet, the code is taken as an LPN code and loaded in the
            ' background; the rest of the method handles item codes.
            If Lpn Is Nothing Then
                RefreshLpnItemList(FetchStart, TxtCodigo.Text)
                Return
            End If

            Dim ItemArray() As String
            Dim characterToRemove As String = "|"
            Dim characterNewStart As String = ","
            Dim characterNewEnd As String = "~"
            ' Looks the code up among the order lines of the task's reference; Task here is the
            ' one set by the LPN load.
            ItemArray = DalvodexAMService.findVinInbOrderLinesByCodeVOCriteria(ctx.TmtOwner.OwnId, ctx.TmtDepot.DptId, Task.TskRefId, TxtCodigo.Text)
            SerialNumbers = New List(Of String)

            If ItemArray IsNot Nothing Then

                Dim chkRegulatorio As CheckBoxControl = Nothing

                ' One check box per work line of the LPN for the found item (field 2, the SKU).
                For Each line As VibInboundworkTasklinesVo2SDO In WorkLines
                    ' Only the second element of the result is read. WorkLines comes from the LPN
                    ' load; if that load found no lines it is Nothing, and the loop throws into
                    ' the catch below.
                    If line.MaiSku <> ItemArray(1).Split(characterToRemove)(2) Then Continue For
                    chkRegulatorio = New CheckBoxControl
                    chkRegulatorio.Id = line.IwlId
                    chkRegulatorio.NameCheck = line.IwkName
                    ' A line already marked as worked starts ticked, so saving again keeps its
                    ' state unless the operator changes it.
                    chkRegulatorio.Checked = line.IwlWorked = Yes
                    chkRegulatorio.Dock = DockStyle.Top
                    Me.pnlRegulatory.Controls.Add(chkRegulatorio)
                Next
            Else
                MessageBox.Show("El código ingresado no existe", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            End If

        Catch ex As Exception
            Windows.Forms.Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
        Finally
            Windows.Forms.Cursor.Current = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Fills a combo with the values of item list FieldListId, fetched from the service once and
    ''' then reused. FieldListId must have a value, since .Value throws otherwise. A label value
    ''' wins over the default, and zero means unset: ValorEtiqueta 0 with ValorPorDefecto 5 selects
    ''' IlvId 5.
    ''' </summary>
    Private Sub InitializeField(ByRef LblField As Label, ByRef CmbField As ComboBoxControl, ByVal FieldLabel As String, ByVal FieldListId As Nullable(Of Long))

        LblField.Text = FieldLabel

        If Not AttrubuteLists.ContainsKey(FieldListId.Value) Then
            ' A Nullable(Of Long) that has a value boxes to a Long, so this key matches the
            ' ContainsKey test above.
            AttrubuteLists(FieldListId) = ServiceMobile.TmtItemlistValuesGetByList(FieldListId.Value)
        End If

        Dim ListValues() As TmtItemlistValuesVOSDO = CType(AttrubuteLists(FieldListId.Value), TmtItemlistValuesVOSDO())

        'bind the data source to the combobox
        CmbField.Combobox.DataSource = ListValues.ToArray()
        CmbField.Combobox.DisplayMember = "IlvDescription"
        CmbField.Combobox.ValueMember = "IlvId"

        'localizar el registro de la base datos usado para la impresion de la etiqueta
        If CmbField.ValorEtiqueta <> 0 Then
            CmbField.Combobox.SelectedValue = CmbField.ValorEtiqueta
        Else
            If CmbField.ValorPorDefecto <> 0 Then
                'establecer el valor por defecto si esta tiene un valor mayor que cero
                CmbField.Combobox.SelectedValue = CmbField.ValorPorDefecto
            End If
        End If

        'establecer el estado (disabled) de la caja de texto si esta es de solo lectura
        If CmbField.SoloLectura = Yes Then
            CmbField.Combobox.Enabled = False
        End If

        'hacer visible el control en la carta de documentacion
        CmbField.Visible = True

    End Sub

    ''' <summary>
    ''' Asks with a fixed Spanish text; a Yes pauses the task and returns to the functions menu,
    ''' like the main menu item.
    ''' </summary>
    Private Sub MitAtras_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MitAtras.Click
        Try
            If MessageBox.Show("Esta seguro que desea SALIR", My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then

            Else
                BackForm_Action(True)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
        End Try
    End Sub

    Private Sub MitCerrarLpn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MitCerrarLpn.Click
        Try
            CerrarLpn()
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the container named by the last loaded code at a location picked in a dialog, then
    ''' clears the screen. Unlike BtnCloseContainer_Click, it does not check for children or a
    ''' loaded LPN. Errors go up to MitCerrarLpn_Click after the cursor is reset.
    ''' </summary>
    Private Sub CerrarLpn()

        Try
            If MessageBox.Show(My.Resources.MobileLang.AppCloseContainerQuestionMessage, My.Resources.MobileLang.AppMsgBoxConfirmTitle,
                                MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

                Dim frmLocation = New InputBoxLocationFrm(My.Resources.MobileLang.InboundOrderFrmOrderLocationConfirm & vbLf & Task.TskNotes, False, True, True)
                Dim locations As VlyLocationsVo1SDO = frmLocation.ShowDialog()
                frmLocation.Dispose()

                If locations Is Nothing Then Return

                Dim locType As String = locations.LocType
                Dim locRef As Int64 = locations.LocReference

                Windows.Forms.Cursor.Current = Cursors.WaitCursor

                ' The container is the one whose code was last entered.
                ServiceMobile.CloseInboundTaskContainer(ctx.TmtOwner.OwnId, ctx.TmtDepot.DptId, Task.TskId, CodeLpn, locType, locRef, ctx.TscUser.UsrName)

                ClearForm()

            End If

        Catch ex As Exception
            Windows.Forms.Cursor.Current = Cursors.Default
            Throw ex
        Finally
            Windows.Forms.Cursor.Current = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Completes the task through the parent form, which decides the outcome, and returns to the
    ''' menu without pausing only on success. A parent of any other type leaves the form open, and
    ''' errors only reach debug output.
    ''' </summary>
    Private Sub MitFinalizarTarea_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MitFinalizarTarea.Click
        Try
            If MessageBox.Show(My.Resources.MobileLang.TasksFrmCompleteTaskQuestionMessage, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

                If TypeOf _FrmPadre Is RecepcionTareasPorDocumentoFrm Then
                    If CType(_FrmPadre, RecepcionTareasPorDocumentoFrm).CompleteTask(Task) Then
                        BackForm_Action(False)
                    End If
                End If

                If TypeOf _FrmPadre Is TasksFrm Then
                    If CType(_FrmPadre, TasksFrm).CompleteTask(Task) Then
                        BackForm_Action(False)
                    End If
                End If

            End If
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        Finally
        End Try
    End Sub


    ''' <summary>
    ''' Re-enables the close-LPN entry each time the menu opens.
    ''' </summary>
    Private Sub MitMainMenu_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles MitMainMenu.Popup
        Me.MitCerrarLpn.Enabled = True
    End Sub


    Private Sub BtnNextLine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub BtnPreviousLine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnChangeView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


#End Region
End Class
