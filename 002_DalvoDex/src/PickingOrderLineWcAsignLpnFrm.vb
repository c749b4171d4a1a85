' Drives a handheld picking screen for one line of a picking task. Initialize loads the line's
' SKU, description, units of measure and progress into the labels, can start a background fetch of
' the task's lines into panels, and runs Search to list the stock at that line's location. Search
' pages through a pipe-delimited result from the inventory service and rebuilds the dataset
' columns and ListView rows for each page of Take rows starting at Skip. The worker fills
' PickingTaskLines and CurrentIndex in DoWork, and the completion handler turns each fetched line
' into a panel kept in HPanels. Navigation through next, previous, menu selection and Save asks
' the service which line is current for the user and calls Initialize again with ResetCounter
' False, so Initialize does not refetch the panels on those paths.
Imports System.ComponentModel
Imports System.Data.SqlServerCe

Imports DalvoDex.BrireRa


Public Class PickingOrderLineWcAsignLpnFrm
    Private Item As VmtItemsVo4SDO
    ''' <summary>
    ''' Panels built by AddLine, keyed by the CountPanel value at creation; RefreshPickingList
    ''' disposes and clears them before each fetch.
    ''' </summary>
    Private HPanels As New Hashtable
    ''' <summary>
    ''' Running key source for HPanels; it is never reset, so keys never repeat.
    ''' </summary>
    Private CountPanel As Integer = 0
    ''' <summary>
    ''' Counts lines confirmed through Save; Initialize zeroes it only when ResetCounter is True, so
    ''' moving between lines keeps the count.
    ''' </summary>
    Public Counter As Integer = 0

    ''' <summary>
    ''' mBW must exist before Initialize is called, because Initialize with ResetCounter True starts
    ''' it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        SetResources()
        InitBW()

    End Sub

    Private Sub SetResources()
        Me.Text = My.Resources.MobileLang.AppName
        LblTitle.Text = My.Resources.MobileLang.InboundOrderLineFrmTitleLbl
        LblSku.Text = My.Resources.MobileLang.TmtItemsSkuLbl
        LblDescription.Text = My.Resources.MobileLang.TmtItemsDescriptionLbl
    End Sub

    ''' <summary>
    ''' Splits a quantity into whole packages and leftover units as "packages:units", leaving out
    ''' the colon part when nothing is left over: Qty 25 with Packaging 12 gives Floor(25/12)=2 and
    ''' 25 Mod 12=1, so "2:1", while Qty 24 gives "2". A Packaging of zero makes the Decimal
    ''' division throw.
    ''' </summary>
    Private Function GetFormatQty(ByVal Qty As Decimal, ByVal Packaging As Decimal) As String
        Dim EachHan As Integer = Math.Floor(Qty / Packaging)
        Dim EachUnd As Integer = Math.Floor(Qty Mod Packaging)
        Return EachHan & IIf(EachUnd > 0, ":" & EachUnd, String.Empty)
    End Function
    Private Task As VmtTasksVo1SDO
    Private PickingTask As VobPickingTaskVo3SDO
    Private PickingLine As VobPickingTasklinesVo2SDO
    ''' <summary>
    ''' Held as a Long although Initialize receives it as a String, so Visual Basic converts it on
    ''' assignment; a non-numeric string makes that conversion throw.
    ''' </summary>
    Private LpnId As Long
    Private codigo As String
    Private Const FetchStart As Integer = 0
    ''' <summary>
    ''' Number of picking lines fetched per background request, and the step the range buttons use
    ''' for the panel list.
    ''' </summary>
    Private Const FetchSize As Integer = 5

    ''' <summary>
    ''' Binds the form to a task line and can run many times: navigation handlers pass ResetCounter
    ''' False to switch lines while keeping Counter and the current panels. Each call recreates the
    ''' inventory service, rewinds the stock list to its first page and runs Search, so the ListView
    ''' shows page one for the new line's location.
    ''' </summary>
    Public Sub Initialize(ByRef Task As VmtTasksVo1SDO, ByRef PickingTask As VobPickingTaskVo3SDO, ByVal LpnId As String, ByVal PickingLine As VobPickingTasklinesVo2SDO, ByVal ResetCounter As Boolean)
        LblCurrentUser.Text = _Definitions.ctx.TscUser.UsrName

        Me.Task = Task
        Me.PickingTask = PickingTask
        Me.PickingLine = PickingLine

        ' Each check is turned on only by the exact value "Y"; any other value, including Nothing,
        ' leaves it False.
        boolConfirmLpn = IIf(PickingTask.TpkValidateLpn = "Y", True, False)
        boolConfirmSku = IIf(PickingTask.TpkValidateSku = "Y", True, False)
        boolConfirmLocation = IIf(PickingTask.TpkValidateLocation = "Y", True, False)
        Me.LpnId = LpnId

        LblTitle.Text = My.Resources.MobileLang.InboundOrderLineFrmTitleLbl & " [" & Task.TskId & "]"

        If ResetCounter Then
            Counter = 0
        End If

        LblSkuValue.Text = PickingLine.MaiSku
        LblDescriptionValue.Text = PickingLine.MaiDescription

        Dim TplQtySelected As Decimal = 0
        If PickingLine.TplQtySelected IsNot Nothing Then TplQtySelected = PickingLine.TplQtySelected

        UomHandlingId = PickingLine.MaiUomPrId
        UomHandlingDescription = PickingLine.UomPrDescription
        UomPackingId = PickingLine.MaiUomScId
        UomPackingDescription = PickingLine.UomScDescription
        ' Units per package, used as the divisor in the one-argument GetFormatQty.
        UomPackingEachValue = PickingLine.MaiPackaging

        LblTaskQtyEa.Text = PickingLine.CurrentTaskQtyea & " / " & PickingLine.TaskQtyea

        ' TaskComplete is read as a fraction: 0.4567 shows as 45.67 %. Reading .Value throws if
        ' the line carries no completion value.
        LblTaskPercent.Text = Math.Round(PickingLine.TaskComplete.Value * 100, 2) & " %"

        ' Only a reset starts a background fetch of the first FetchSize lines.
        If ResetCounter Then RefreshPickingList(0)

        DalvodexAMService = New DalvodexAMService
        ' Skip is one-based: the first page starts at row 1, and the range buttons move it by
        ' Take.
        Skip = 1
        EstimateRowCount = 0
        BtnPreviousRange.Enabled = False
        BtnNextRange.Enabled = False
        SetGrid()
        LblRange.Text = "0 - 0 de 0"

        Search()
    End Sub

    Private DalvodexAMService As DalvodexAMService
    Private strLoactionType As String = String.Empty
    Private lnLocationId As Long = 0
    Private Skip As Integer
    ''' <summary>
    ''' Rows per stock page requested from the inventory service.
    ''' </summary>
    Private Take As Integer = 20
    ''' <summary>
    ''' Total row count the service reports in the first element of its result; it drives the range
    ''' label and the next button.
    ''' </summary>
    Private EstimateRowCount As Long = 0
    ''' <summary>
    ''' Pixels per character when sizing ListView columns; Search sets it to 10 before any width is
    ''' computed.
    ''' </summary>
    Private numUnidadBase As Integer = 6
    ''' <summary>
    ''' Fetches one page of inventory at the current line's location and rebuilds
    ''' dsConsulta.materiales and ListView1 from it. The service returns a string array: element 0
    ''' is the total row count, element 1 the pipe-separated column headers, and each later element
    ''' one pipe-separated data row. Errors are shown in a message box and leave Skip unchanged.
    ''' </summary>
    Private Sub Search()
        Dim i As Integer = 0
        Dim drw As ConsultaDataSet.materialesRow = Nothing
        Dim cortador As String = "|"
        Dim iCell As Integer = 0
        Dim Fields As String()
        Dim Cell As String
        Dim textQuery As String = String.Empty
        Try
            Cursor.Current = Cursors.WaitCursor
            strLoactionType = "U"
            ' The stock listed is that of the shown line's location.
            lnLocationId = _Definitions.ServiceMobile.findVlyLocationsVo1ByCodeCriteria(PickingLine.LpnLocation, _Definitions.ctx.TmtDepot.DptId).LocReference
            ' Owner, depot, location type "U" and the location id select the stock; "1 DESC" is
            ' passed as the ordering, and Skip and Take pick the page.
            Fields = DalvodexAMService.findTinInventoryByLocationCodeVOCriteria(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, strLoactionType, lnLocationId, "1 DESC", Skip, Take)
            ' Only rows are cleared here. SetGrid below also removes the previous columns, and it
            ' must run before Case 1 adds the headers again, because adding a column name that
            ' already exists throws.
            dsConsulta.materiales.Clear()

            If Fields IsNot Nothing Then
                ' A count of zero leaves the ListView and range label as they were, but the next
                ' button is still updated below.
                If CDbl(Fields(0)) > 0 Then
                    If Fields.Length > 0 Then
                        SetGrid()
                    End If

                    For i = 0 To Fields.Length - 1
                        Select Case i
                            Case 0
                                EstimateRowCount = Integer.Parse(Fields(i))
                            Case 1
                                For Each column As String In Fields(i).Split(cortador)
                                    ' Headers become column names by removing spaces and replacing
                                    ' / and - with _, so "Qty / Box" becomes "Qty_Box"; the
                                    ' ListView keeps the original header text.
                                    textQuery = column.Replace(" ", "").Replace("/", "_").Replace("-", "_")
                                    dsConsulta.materiales.Columns.Add(textQuery, Type.GetType("System.String"))
                                Next
                            Case Else
                                iCell = 0
                                drw = dsConsulta.materiales.NewmaterialesRow

                                For Each Cell In Fields(i).Split(cortador)
                                    ' Cells fill columns by position, so a row with more cells
                                    ' than headers throws, and a row with fewer leaves the
                                    ' trailing columns empty.
                                    drw(iCell) = Cell
                                    iCell = iCell + 1
                                Next

                                dsConsulta.materiales.AddmaterialesRow(drw)
                        End Select

                    Next ' Fin de For I = 0 to results.length-1

                    ' ListView columns are created once, from the first page that has data, and
                    ' are reused for every later page and line.
                    If ListView1.Columns.Count = 0 Then
                        ' The leading 20-pixel column carries each item's own text, which stays
                        ' empty, so the data cells start in the second column as subitems.
                        ListView1.Columns.Add("X", 20, HorizontalAlignment.Center)

                        Dim numwidth As Integer = 0
                        Dim texto As String = String.Empty
                        For ij As Integer = 0 To Fields(1).Split(cortador).Length - 1
                            texto = Fields(1).Split(cortador)(ij)
                            textQuery = texto.Replace(" ", "").Replace("/", "_").Replace("-", "_")
                            If texto <> "No." Then
                                numUnidadBase = 10
                                ' Width is the longer of the header and the max value's length,
                                ' times numUnidadBase: a 4-character header with a max value of
                                ' "A12345" gives 60, and with a max of "AB" the header wins and
                                ' gives 40. Compute's max on these string columns picks the
                                ' lexically largest value, not the longest.
                                If CInt(((dsConsulta.materiales).Compute("max(" & textQuery & ")", "")).ToString.Length.ToString) < CInt(textQuery.Length.ToString) Then
                                    numwidth = (CInt(texto.Length.ToString)) * numUnidadBase
                                Else
                                    numwidth = (CInt(((dsConsulta.materiales).Compute("max(" & textQuery & ")", "")).ToString.Length.ToString)) * numUnidadBase
                                End If
                            Else
                                ' The "No." column gets a fixed 34 pixels instead of a measured
                                ' width.
                                numwidth = 34
                            End If
                            ListView1.Columns.Add(texto, numwidth, HorizontalAlignment.Left)
                        Next

                    End If

                    'Limpiando el gridview
                    ListView1.Items.Clear()
                    Dim lvItem As New ListViewItem()
                    Dim tagId As String = String.Empty
                    For i1 As Integer = 0 To dsConsulta.materiales.Rows.Count - 1
                        tagId = String.Empty
                        lvItem = New ListViewItem

                        For j As Integer = 0 To dsConsulta.materiales.Columns.Count - 1
                            ' The LpnItemId cell is kept as the item's Tag instead of being shown
                            ' as a subitem.
                            If dsConsulta.materiales.Columns(j).ColumnName.Trim = "LpnItemId" Then
                                tagId = (dsConsulta.materiales.Rows(i1)(j)).ToString
                            Else
                                lvItem.SubItems.Add(dsConsulta.materiales.Rows(i1)(j).ToString)
                            End If
                        Next
                        ListView1.Items.Add(lvItem).Tag = tagId
                    Next

                    Dim numrow As String = String.Empty
                    ' Range label examples: Skip 21, Take 20 and 35 rows give "21 al 35 de 35"; on
                    ' the first page, 12 rows give "1 al 12 de 12".
                    If EstimateRowCount > 0 Then
                        If Skip = 1 Then
                            LblRange.Text = String.Format("{0} al {1} de {2}", Skip, Math.Min(Take, EstimateRowCount), EstimateRowCount)
                        Else
                            LblRange.Text = String.Format("{0} al {1} de {2}", Skip, Math.Min(Skip + Take - 1, EstimateRowCount), EstimateRowCount)
                        End If
                    End If
                End If
                ' Next is enabled only when another page starts within the total: Skip 1, Take 20
                ' and 20 rows give 21 > 20, so it stays off, while 21 rows turn it on.
                BtnNextRange.Enabled = (Skip + Take) <= EstimateRowCount
            End If
        Catch exp As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(exp.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Empties both the columns and the rows of the materiales table so Search can add a fresh
    ''' header set for each page.
    ''' </summary>
    Private Sub SetGrid()

        dsConsulta.materiales.Columns.Clear()
        dsConsulta.materiales.Rows.Clear()

    End Sub

    Private Sub MIBackForm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MIBackForm.Click
        Close()

    End Sub
    ''' <summary>
    ''' Confirmation checks read from the picking task's validation settings in Initialize.
    ''' </summary>
    Private boolConfirmLpn As Boolean = False
    Private boolConfirmSku As Boolean = False
    Private boolConfirmLocation As Boolean = False
    Private boolConfirmLpnValidated As Boolean = False
    Private boolConfirmSkuValidated As Boolean = False
    Private boolConfirmLocationValidated As Boolean = False
    ''' <summary>
    ''' Raised in Save only while the success message is shown; the Finally block always lowers them
    ''' again.
    ''' </summary>
    Private boolSkuValidating As Boolean = False
    Private boolLpnValidating As Boolean = False

    Private UomHandlingId As String = String.Empty
    Private UomHandlingDescription As String = String.Empty
    Private UomOutboundId As String = String.Empty
    Private UomOutboundDescription As String = String.Empty
    Private UomOutboundEachValue As Decimal = Nothing
    Private UomPackingId As String = String.Empty
    Private UomPackingDescription As String = String.Empty
    Private UomPackingEachValue As Decimal = Nothing


    ''' <summary>
    ''' Confirms the line's selected quantity, then moves to the next line the service assigns to
    ''' the user, or to the task's current line when none remains, and closes the form once that
    ''' line reports the task complete. The completion check reads PickingLine after Initialize has
    ''' replaced it, so it tests the newly loaded line.
    ''' </summary>
    Private Sub Save()
        Try
            Dim Qty As Decimal = 0
            Dim TplId As Decimal = PickingLine.TplId
            If PickingLine.TplQtySelected IsNot Nothing Then Qty = PickingLine.TplQtySelected

            ' The prompt shows the quantity through the one-argument GetFormatQty, with packages
            ' and leftover units on separate lines.
            If MessageBox.Show(String.Format(My.Resources.MobileLang.PickingOrderLineFrmQtyConfirm, GetFormatQty(Qty)), My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                Cursor.Current = Cursors.WaitCursor

                Counter += 1


                ' The service picks the next line for this task and user; zero or less means none
                ' is left.
                Dim nextPickingOrderLine As Long = _Definitions.ServiceMobile.nextPickingOrderLine(PickingTask.TpkId, _Definitions.ctx.TscUser.UsrName)
                ' The panel refresh is skipped, not queued, when a fetch is already running.
                If Not mBW.IsBusy Then RefreshPickingList(CurrentIndex)

                If nextPickingOrderLine > 0 Then
                    Dim pickingTaskLine As VobPickingTasklinesVo2SDO = _Definitions.ServiceMobile.VobPickingTasklinesVo2ByLine(PickingTask.TpkId, nextPickingOrderLine)
                    Initialize(Task, PickingTask, LpnId, pickingTaskLine, False)
                Else
                    'como ya no hay más líneas revisa las líneas completas para enfocar a la última
                    Dim PickingTaskLine2Complet As VobPickingTasklinesVo2SDO = _Definitions.ServiceMobile.VobPickingTasklinesVo2CurrentLine(PickingTask.TpkId)
                    If PickingTaskLine2Complet IsNot Nothing Then
                        Initialize(Task, PickingTask, LpnId, PickingTaskLine2Complet, False)
                    End If
                End If

                Cursor.Current = Cursors.Default

                ' A TaskComplete of exactly 1 means the whole task is done, so the form closes
                ' instead of staying on the line.
                If PickingLine.TaskComplete = 1 Then
                    MessageBox.Show(My.Resources.MobileLang.PickingOrderLineFrmEndTask, My.Resources.MobileLang.AppMsgBoxMessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
                    Me.Close()
                Else
                    boolLpnValidating = True
                    boolSkuValidating = True

                    MessageBox.Show(My.Resources.MobileLang.PickingOrderLineFrmQtySuccessfully, My.Resources.MobileLang.AppMsgBoxMessageTitle)
                End If
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            Cursor.Current = Cursors.Default
            boolLpnValidating = False
            boolSkuValidating = False

        End Try
    End Sub
    Private mBW As BackgroundWorker

    ''' <summary>
    ''' Creates the worker that loads picking lines: DoWork only fetches data into fields, and
    ''' RunWorkerCompleted turns it into panels.
    ''' </summary>
    Private Sub InitBW()

        mBW = New BackgroundWorker()
        AddHandler mBW.RunWorkerCompleted, New RunWorkerCompletedEventHandler(AddressOf mBW_RunWorkerCompleted)
        AddHandler mBW.ProgressChanged, New ProgressChangedEventHandler(AddressOf mBW_ProgressChanged)
        AddHandler mBW.DoWork, New DoWorkEventHandler(AddressOf mBW_DoWork)


        'Barra de progreso = true
        mBW.WorkerReportsProgress = True
        'Puede ser cancelado
        mBW.WorkerSupportsCancellation = True

    End Sub

    Private Sub cmdCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Disposes the previous panels and starts an asynchronous fetch of FetchSize lines from
    ''' CurrentIndex; the completion handler resets the wait cursor.
    ''' </summary>
    Private Sub RefreshPickingList(ByVal CurrentIndex As Integer)
        Cursor.Current = Cursors.WaitCursor
        For Each OldPanel As Panel In HPanels.Values
            OldPanel.Dispose()
        Next
        HPanels.Clear()
        mBW.RunWorkerAsync(CurrentIndex)
    End Sub
    ''' <summary>
    ''' Rethrows a fetch error so it is reported like any other; otherwise it adds one panel per
    ''' fetched line, taking the array from last to first.
    ''' </summary>
    Private Sub mBW_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
        Try
            If e.Error IsNot Nothing Then Throw e.Error
            ' A Nothing array from the service makes Reverse throw, which the Catch below reports.
            For Each PickingTaskLine As VobPickingTasklinesVo1SDO In PickingTaskLines.Reverse
                AddLine(PickingTaskLine)
            Next

            Dim RowCount As Integer = PickingLine.RowCount
            Dim EndRange As Integer = CurrentIndex + Math.Min(5, PickingTaskLines.Count)
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub mBW_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs)
    End Sub
    ''' <summary>
    ''' Written by DoWork and read by the completion handler and the range buttons; CurrentIndex
    ''' changes only after a fetch has run without throwing.
    ''' </summary>
    Private PickingTaskLines As VobPickingTasklinesVo1SDO()
    Private Code As String
    Private CurrentIndex As Integer

    ''' <summary>
    ''' Fetches FetchSize lines starting at the index passed to RunWorkerAsync, filtered by Code
    ''' when one is set, and then records that index in the field. The local CurrentIndex shadows
    ''' the field until that last assignment.
    ''' </summary>
    Private Sub mBW_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        Dim CurrentIndex As Integer = e.Argument
        ' In Visual Basic, an empty string also equals Nothing, so an empty Code fetches without a
        ' filter.
        If Code = Nothing Then
            PickingTaskLines = _Definitions.ServiceMobile.VobPickingTasklinesVo1ByTask(PickingTask.TpkId, CurrentIndex, FetchSize)
        Else
            PickingTaskLines = _Definitions.ServiceMobile.VobPickingTasklinesVo1ByTaskCode(PickingTask.TpkId, Code, CurrentIndex, FetchSize)
        End If

        Me.CurrentIndex = CurrentIndex
    End Sub

    ''' <summary>
    ''' Moves to the line the service reports as previous for this user and reloads the form on it;
    ''' a result of zero or less, or a missing line, leaves the form unchanged.
    ''' </summary>
    Private Sub PreviousLine()
        Try
            Cursor.Current = Cursors.WaitCursor

            Dim PreviousPickingOrderLine As Long = _Definitions.ServiceMobile.previousPickingOrderLine(PickingTask.TpkId, _Definitions.ctx.TscUser.UsrName)

            If PreviousPickingOrderLine > 0 Then
                Dim pickingTaskLine As VobPickingTasklinesVo2SDO = _Definitions.ServiceMobile.VobPickingTasklinesVo2ByLine(PickingTask.TpkId, PreviousPickingOrderLine)
                If pickingTaskLine IsNot Nothing Then Initialize(Task, PickingTask, LpnId, pickingTaskLine, False)
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors PreviousLine in the forward direction; unlike Save it neither counts the line nor
    ''' refreshes the panels.
    ''' </summary>
    Private Sub NextLine()
        Try
            Cursor.Current = Cursors.WaitCursor

            Dim nextPickingOrderLine As Long = _Definitions.ServiceMobile.nextPickingOrderLine(PickingTask.TpkId, _Definitions.ctx.TscUser.UsrName)
            If nextPickingOrderLine > 0 Then
                Dim pickingTaskLine As VobPickingTasklinesVo2SDO = _Definitions.ServiceMobile.VobPickingTasklinesVo2ByLine(PickingTask.TpkId, nextPickingOrderLine)
                If pickingTaskLine IsNot Nothing Then Initialize(Task, PickingTask, LpnId, pickingTaskLine, False)
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub BtnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RefreshPickingList(CurrentIndex)
    End Sub

    Private Sub BtnPreviousRange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Steps the panel list back by one page of FetchSize, for example from index 10 to 5.
        RefreshPickingList(CurrentIndex - FetchSize)
    End Sub

    Private Sub BtnNextRange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Steps the panel list forward by one page, for example from index 5 to 10.
        RefreshPickingList(CurrentIndex + FetchSize)
    End Sub

    ''' <summary>
    ''' Builds one line's panel: an outer panel holding the line in Tag and the shared context menu,
    ''' with rows for the description, the location and LPN, and the SKU, quantity and sequence,
    ''' plus an underline label. Failures are written only to the debug output, so a line that fails
    ''' is left out of HPanels.
    ''' </summary>
    Private Sub AddLine(ByVal o As VobPickingTasklinesVo1SDO)
        Try
            ' The key is taken before the increment, so keys run 0, 1, 2 and so on.
            Dim num As Integer = CountPanel
            CountPanel += 1

            Dim PnlLine1 As New Panel()
            Dim PnlLine1_3 As New Panel()
            Dim LblLineDescription1 As New Label()
            Dim PnlLine1_2 As New Panel()
            Dim LblLineLocation1 As New Label()
            Dim LblLineLpn1 As New Label()
            Dim LblPnlTask2 As New Label()
            Dim PnlLine1_1 As New Panel()
            Dim LblLineSku1 As New Label()
            Dim LblLineField11 As New Label()
            Dim LblLineNumber1 As New Label()
            Dim LblTaskLine As New Label()

            PnlLine1.SuspendLayout()
            PnlLine1_3.SuspendLayout()
            PnlLine1_2.SuspendLayout()
            PnlLine1_1.SuspendLayout()
            Me.SuspendLayout()


            PnlLine1.BackColor = System.Drawing.Color.GhostWhite
            ' The inner panels get the same menu; MISelectLine_Click depends on the clicked inner
            ' panel's Parent being this panel, which holds the line in Tag.
            PnlLine1.ContextMenu = Me.ContextMenu1
            PnlLine1.Controls.Add(PnlLine1_3)
            PnlLine1.Controls.Add(PnlLine1_2)
            PnlLine1.Controls.Add(PnlLine1_1)
            PnlLine1.Controls.Add(LblTaskLine)
            PnlLine1.Dock = System.Windows.Forms.DockStyle.Top
            PnlLine1.Name = "PnlLine1"
            PnlLine1.Tag = o
            PnlLine1.Visible = True
            PnlLine1_3.BackColor = System.Drawing.Color.Transparent
            PnlLine1_3.ContextMenu = Me.ContextMenu1
            PnlLine1_3.Controls.Add(LblLineDescription1)
            PnlLine1_3.Dock = System.Windows.Forms.DockStyle.Top
            PnlLine1_3.Name = "PnlLine1_3"
            LblLineDescription1.Dock = System.Windows.Forms.DockStyle.Fill
            LblLineDescription1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
            LblLineDescription1.ForeColor = System.Drawing.Color.DimGray
            LblLineDescription1.Name = "LblLineDescription1"
            LblLineDescription1.Text = o.MaiDescription
            PnlLine1_2.BackColor = System.Drawing.Color.Transparent
            PnlLine1_2.ContextMenu = Me.ContextMenu1
            PnlLine1_2.Controls.Add(LblLineLocation1)
            PnlLine1_2.Controls.Add(LblLineLpn1)
            PnlLine1_2.Controls.Add(LblPnlTask2)
            PnlLine1_2.Dock = System.Windows.Forms.DockStyle.Top
            PnlLine1_2.Name = "PnlLine1_2"
            LblLineLocation1.Dock = System.Windows.Forms.DockStyle.Fill
            LblLineLocation1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
            LblLineLocation1.ForeColor = System.Drawing.Color.DimGray
            LblLineLocation1.Name = "LblLineLocation1"
            LblLineLocation1.Text = o.TplLocation
            LblLineLpn1.Dock = System.Windows.Forms.DockStyle.Left
            LblLineLpn1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
            ' The LPN shows in blue once the selected quantity equals the line quantity, and in
            ' red otherwise.
            If o.TplQtySelected = o.TplQty Then
                LblLineLpn1.ForeColor = System.Drawing.Color.Blue
            Else
                LblLineLpn1.ForeColor = System.Drawing.Color.Red
            End If
            LblLineLpn1.Name = "LblLineLpn1"
            LblLineLpn1.Text = o.LpnCode

            LblPnlTask2.Dock = System.Windows.Forms.DockStyle.Left
            LblPnlTask2.Name = "LblPnlTask2"
            PnlLine1_1.BackColor = System.Drawing.Color.Transparent
            PnlLine1_1.ContextMenu = Me.ContextMenu1
            PnlLine1_1.Controls.Add(LblLineSku1)
            PnlLine1_1.Controls.Add(LblLineField11)
            PnlLine1_1.Controls.Add(LblLineNumber1)
            PnlLine1_1.Dock = System.Windows.Forms.DockStyle.Top
            PnlLine1_1.Name = "PnlLine1_1"
            LblLineSku1.Dock = System.Windows.Forms.DockStyle.Fill
            LblLineSku1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
            LblLineSku1.Name = "LblLineSku1"
            LblLineSku1.Text = o.MaiSku
            LblLineField11.Dock = System.Windows.Forms.DockStyle.Right
            LblLineField11.ForeColor = System.Drawing.Color.DimGray
            LblLineField11.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
            LblLineField11.Name = "LblLineField11"
            ' Quantity shows as selected/total, e.g. "3/5", or "0/5" when nothing has been
            ' selected yet.
            If o.TplQtySelected IsNot Nothing Then
                LblLineField11.Text = CDec(o.TplQtySelected).ToString & "/" & o.TplQty.ToString
            Else
                LblLineField11.Text = "0/" & o.TplQty.ToString
            End If

            LblLineNumber1.Dock = System.Windows.Forms.DockStyle.Right
            LblLineNumber1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
            LblLineNumber1.Name = "LblLineNumber1"
            ' Sequence shown in parentheses, e.g. "(7)".
            LblLineNumber1.Text = "(" & o.TplSequence & ")"
            LblLineNumber1.TextAlign = System.Drawing.ContentAlignment.TopRight
            LblTaskLine.Dock = System.Windows.Forms.DockStyle.Bottom
            LblTaskLine.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
            LblTaskLine.Name = "LblTaskLine"
            LblTaskLine.Text = "__________________________________"
            LblTaskLine.TextAlign = System.Drawing.ContentAlignment.TopCenter

            PnlLine1.ResumeLayout(False)
            PnlLine1_3.ResumeLayout(False)
            PnlLine1_2.ResumeLayout(False)
            PnlLine1_1.ResumeLayout(False)
            Me.ResumeLayout(False)

            HPanels.Add(num, PnlLine1)

        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Makes the right-clicked line the user's current line on the service, then reloads the form
    ''' with it. The line is found through the menu's SourceControl, which must be one of the inner
    ''' panels; opening the menu from anywhere else makes the cast or the Tag read fail, and that
    ''' failure is reported in a message box.
    ''' </summary>
    Private Sub MISelectLine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MISelectLine.Click
        Try
            Dim m As MenuItem = sender
            Dim MyContextMenu As ContextMenu = m.Parent
            Dim p As Panel = MyContextMenu.SourceControl
            Dim PnlLine1_3 As Panel = p.Parent
            Dim PickingTaskLine As VobPickingTasklinesVo1SDO = PnlLine1_3.Tag
            Debug.WriteLine(PickingTaskLine.MaiSku)

            _Definitions.ServiceMobile.setPickingOrderLine(PickingTask.TpkId, PickingTaskLine.TplId, _Definitions.ctx.TscUser.UsrName)

            Dim PickingTaskLine2 As VobPickingTasklinesVo2SDO = _Definitions.ServiceMobile.VobPickingTasklinesVo2ByLine(PickingTask.TpkId, PickingTaskLine.TplId)
            If PickingTaskLine2 IsNot Nothing Then Initialize(Task, PickingTask, LpnId, PickingTaskLine2, False)

        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub MitLpnChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Prompts for an LPN code; a Nothing result ends the handler.
            Dim InputBox As New InputBoxFrm(My.Resources.MobileLang.QueryLpnFrmTitleLbl, My.Resources.MobileLang.PickingOrderLineFrmChangeLpn, String.Empty)
            Dim lpnCode As String = InputBox.ShowDialog()
            If lpnCode Is Nothing Then Exit Sub

        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Formats a quantity as whole packages and then leftover handling units, each after a line
    ''' feed: with UomPackingEachValue 12, 25 gives "2" plus the packing description and "1" plus
    ''' the handling description, while 24 gives only the packages line. A zero UomPackingEachValue
    ''' makes the division throw.
    ''' </summary>
    Private Function GetFormatQty(ByVal Cantidad As Decimal) As Object
        Dim Salida As String = String.Empty
        Dim numOutBound As Decimal = 0
        Dim numInBound As Decimal = 0

        numOutBound = Math.Floor(Cantidad / Me.UomPackingEachValue)
        numInBound = Cantidad Mod Me.UomPackingEachValue

        Salida = (Chr(10) & numOutBound) & " " & Me.UomPackingDescription.Trim

        If numInBound > 0 Then Salida = Salida & (Chr(10) & numInBound) & " " & Me.UomHandlingDescription

        Return Salida
    End Function

    ''' <summary>
    ''' Pages the stock list back by Take only if Skip stays at 1 or above: Skip 21 with Take 20
    ''' becomes 1 and reruns Search, and Previous is then disabled because 1 - 20 &lt; 1.
    ''' </summary>
    Private Sub BtnPreviousRange_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreviousRange.Click
        Try
            If (Skip - Take) >= 1 Then
                Skip = Skip - Take
                Search()
            End If

            BtnPreviousRange.Enabled = (Skip - Take) >= 1
            BtnNextRange.Enabled = (Skip + Take) <= EstimateRowCount

            'end paginacion
        Catch exp As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(exp.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Pages forward while another page starts within EstimateRowCount: with 45 rows, Skip goes 1,
    ''' 21, 41, and at 41 Next is disabled because 61 &gt; 45.
    ''' </summary>
    Private Sub BtnNextRange_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNextRange.Click
        Try
            If (Skip + Take) <= EstimateRowCount Then
                Skip = Skip + Take
                Search()
            End If

            BtnPreviousRange.Enabled = (Skip - Take) >= 1
            BtnNextRange.Enabled = (Skip + Take) <= EstimateRowCount

            'end paginacion
        Catch exp As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(exp.Message)
        Finally
            Cursor.Current = Cursors.Default

        End Try
    End Sub

    ''' <summary>
    ''' Needs at least one checked row, then asks for confirmation with Cancel as the default button
    ''' and counts the checked rows into itemstotal.
    ''' </summary>
    Private Sub MitAceptarForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MitAceptarForm.Click
        Try
            Dim itemstotal As Decimal = 0
            If SelectedItems() Then
                If MessageBox.Show("Esta seguro que desea guardar los registros seleccionados", "Confirmación", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.OK Then
                    For n_Fila As Integer = 0 To ListView1.Items.Count - 1 Step 1
                        If ListView1.Items.Item(n_Fila).Checked = True Then
                            itemstotal = itemstotal + 1
                        End If
                    Next
                End If
            Else
                MessageBox.Show("Es necesario seleccionar un registro", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            End If
        Catch exp As Exception
            MessageBox.Show(exp.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True as soon as any ListView row is checked; an empty list or no checked row gives
    ''' False.
    ''' </summary>
    Public Function SelectedItems() As Boolean
        Try
            Dim res As Boolean

            For n_Fila As Integer = 0 To ListView1.Items.Count - 1 Step 1
                If ListView1.Items.Item(n_Fila).Checked = True Then
                    res = True
                    Exit For
                End If
            Next
            Return res
        Catch exp As Exception
            Throw exp
        End Try
    End Function

End Class
