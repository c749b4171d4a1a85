' Moves a quantity of an item from a source license plate to a destination plate, on a handheld
' form with two tabs. In either half, scanning a code and pressing Enter clears that half and
' starts its own BackgroundWorker. The worker asks DalvodexAMService for one page of the plate's
' items, and the completed handler parses the returned string array into a typed table, reads the
' plate header and builds one row panel per item through AddRef. Only source rows get a select
' button, which fills LpnItemSelect and the quantity box; BtnTransaction_Click then sends the
' transfer through ServiceMobile and reloads both halves from the first page. Initialize must run
' before any scan, each worker must finish before its half is refreshed again, and both halves
' share HPanels, strOrdenamiento and boolOrdenamiento.
Imports DalvoDex.My.Resources

Partial Public Class TransactionLpnFrm
  ''' <summary>
  ''' Row panels built by AddRef, keyed by the CountPanel value taken when each was created; both
  ''' refresh methods clear it, so it holds only the rows added since the latest refresh in either
  ''' half.
  ''' </summary>
  Public HPanels As New Hashtable
  ''' <summary>
  ''' Grows by one on every AddRef call and is never reset here, so the keys passed to HPanels.Add
  ''' stay distinct and that Add cannot fail on a duplicate key.
  ''' </summary>
  Dim CountPanel As Integer = 0

  Const FetchStartSrc As Integer = 0
  ''' <summary>
  ''' This is the step for the previous and next buttons and the range label, and the rows each
  ''' query fetches.
  ''' </summary>
  Const FetchSizeSrc As Integer = 5
  ''' <summary>
  ''' Zero-based offset of the first row on the source page, written by the worker when its query
  ''' starts; the paging buttons move it by FetchSizeSrc.
  ''' </summary>
  Private CurrentIndexSrc As Integer
  ''' <summary>
  ''' Plate code requested by the latest source refresh and read on the worker thread; strLpnSrcCode
  ''' instead holds the code the service returned in the header.
  ''' </summary>
  Private CodeLpnSrc As String

  Const FetchStartDst As Integer = 0
  ''' <summary>
  ''' Plays the same role as FetchSizeSrc for the destination half: paging step, range label and
  ''' rows per query.
  ''' </summary>
  Const FetchSizeDst As Integer = 5
  Private CurrentIndexDst As Integer
  Private CodeLpnDst As String
  ''' <summary>
  ''' Item picked with a source row's select button; while it is Nothing, BtnTransaction_Click asks
  ''' the operator to choose an item instead of transferring.
  ''' </summary>
  Private LpnItemSelect As BrireRa.VinLpnItemsVo4SDO
  Private mBWSrc As System.ComponentModel.BackgroundWorker
  Private LpnItemsCountSrc As Long
  Private SkuValueSrc As String
  ''' <summary>
  ''' Header fields of the loaded source plate, parsed from the first response element; paging,
  ''' refresh and transfer use these rather than the typed text.
  ''' </summary>
  Private strLpnSrcCode As String = String.Empty
  Private numLpnSrcId As Integer = 0
  Private strLpsSrcDescription As String = String.Empty
  Private strLpnSrcLocation As String = String.Empty
  Private strNombreColumna As String = String.Empty
  Dim DalvodexAMService As BrireRa.DalvodexAMService
  Dim boolOrdenamiento As Boolean = False
  ''' <summary>
  ''' Shared by both workers: while empty, both queries use the "1 DESC" order, and boolOrdenamiento
  ''' records which branch the last query took.
  ''' </summary>
  Dim strOrdenamiento As String = ""
  ''' <summary>
  ''' Raw response of the last source query; it is Nothing before the first query and after one that
  ''' throws, which is what refresh and SKU search check before acting.
  ''' </summary>
  Private resultLpnSrc() As String = Nothing

  Private mBWDst As System.ComponentModel.BackgroundWorker
  Private LpnItemsCountDst As Long
  Private SkuValueDst As String
  Private strLpnDstCode As String = String.Empty
  Private numLpnDstId As Integer = 0
  Private strLpsDstDescription As String = String.Empty
  Private strLpnDstLocation As String = String.Empty
  Private resultLpnDst() As String = Nothing

  Public Enum TypeSection
    SRC
    DST
  End Enum
  ''' <summary>
  ''' The range labels start at "0 - 0 de 0" and both workers are created once here, so every later
  ''' refresh reuses the same worker objects.
  ''' </summary>
  Public Sub New()
    InitializeComponent()

    'Cargar Idiomas
    SetResources()

    'Cargar descripción y rango
    LblRangeLpnSrc.Text = String.Format("{0} - {1} de {2}", 0, 0, 0)
    LblRangeLpnDst.Text = String.Format("{0} - {1} de {2}", 0, 0, 0)
    InitBWSrc()
    InitBWDst()
    SelectTxtFromTab()
  End Sub
  ''' <summary>
  ''' This must run before any scan, because both workers call DalvodexAMService, which is created
  ''' only here.
  ''' </summary>
  Public Sub Initialize()
    DalvodexAMService = New BrireRa.DalvodexAMService
    LblCurrentUser.Text = _Definitions.ctx.TscUser.UsrName
    ' ClearForm resets both halves, so each call starts a fresh session with the focus on the
    ' source plate field.
    ClearForm()
  End Sub
  ''' <summary>
  ''' Empties the scan fields and drops the selection, then runs ClearPanel for both halves, which
  ''' also resets status, location, range labels and the interface buttons.
  ''' </summary>
  Private Sub ClearForm()
    TxtLpnSrc.Text = ""

    ClearItemPanels(PnlDetailSrc)
    LpnItemSelect = Nothing
    LblSelectSrc.Text = ""
    TxtQtySrc.Text = ""
    TxtQtySrc.Visible = False
    TxtLpnDst.Text = ""
    ClearItemPanels(PnlDetailDst)
    ClearPanel(TypeSection.SRC)
    ClearPanel(TypeSection.DST)
    TxtLpnSrc.Focus()
  End Sub
  ''' <summary>
  ''' Row panels are found by their VinLpnItemsVo4SDO Tag and collected first, so the Controls
  ''' collection is not changed while it is enumerated; Clear detaches every child, but only those
  ''' tagged rows go to Util.DisposeRowPanel.
  ''' </summary>
  Private Sub ClearItemPanels(Container As Panel)
    Dim Items As New ArrayList
    For Each Ctl As Control In Container.Controls
      If TypeOf Ctl.Tag Is BrireRa.VinLpnItemsVo4SDO Then Items.Add(Ctl)
    Next
    Container.Controls.Clear()
    For Each Pnl As Control In Items
      Util.DisposeRowPanel(Pnl)
    Next
  End Sub
  ''' <summary>
  ''' Section picks the half to reset. The destination branch restores the plain tab caption,
  ''' because the completed handler appends the plate code in brackets to it.
  ''' </summary>
  Private Sub ClearPanel(Section As String)
    Select Case Section
      Case TypeSection.SRC
        TxtLpnSrc.Text = ""
        LblLpnLocationSrc.Text = ""
        LblLpnStatusSrc.Text = ""
        ClearItemPanels(PnlDetailSrc)
        LpnItemSelect = Nothing
        LblSelectSrc.Text = ""
        TxtQtySrc.Text = ""
        TxtQtySrc.Visible = False
        BtnInterfaceSrc.Visible = False

        LblRangeLpnSrc.Text = String.Format("{0} - {1} de {2}", 0, 0, 0)

      Case TypeSection.DST
        TxtLpnDst.Text = ""
        LblLpnLocationDst.Text = ""
        LblLpnStatusDst.Text = ""
        ClearItemPanels(PnlDetailDst)

        LblRangeLpnDst.Text = String.Format("{0} - {1} de {2}", 0, 0, 0)
        BtnInterfaceDst.Visible = False

        TbDestination.Text = MobileLang.TransactionLpnTbDst
    End Select

  End Sub
  ''' <summary>
  ''' Loads every caption from the MobileLang resources; ClearPanel later restores the destination
  ''' tab caption set here.
  ''' </summary>
  Private Sub SetResources()
    Me.Text = MobileLang.AppName
    LblTitle.Text = MobileLang.TransactionLpnFrmTitleLbl
    LblSource.Text = MobileLang.TransactionLpnSourceLbl
    LblDestination.Text = MobileLang.TransactionLpnDestinationLbl
    TbSource.Text = MobileLang.TransactionLpnTbSrc
    TbDestination.Text = MobileLang.TransactionLpnTbDst
    BtnTransaction.Text = MobileLang.TransactionLpnBtn

  End Sub

  ''' <summary>
  ''' Keeps the queries menu disabled while Show runs, then enables it, brings it to the front and
  ''' forces a garbage collection.
  ''' </summary>
  Private Sub BackForm_Action()
    _Definitions._QueriesMenuFrm.Enabled = False
    _Definitions._QueriesMenuFrm.Show()
    _Definitions._QueriesMenuFrm.Enabled = True
    _Definitions._QueriesMenuFrm.BringToFront()
    System.GC.Collect()
  End Sub


  ''' <summary>
  ''' The back menu item only closes this form; any exception from Close is shown to the operator.
  ''' </summary>
  Private Sub MIBackForm_Click(sender As System.Object, e As System.EventArgs) Handles MIBackForm.Click
    Try
      Me.Close()
    Catch ex As Exception
      MessageBox.Show(ex.Message, MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
    End Try
  End Sub

  ''' <summary>
  ''' Builds one item row from a result row and docks it at the top of the source or destination
  ''' detail panel. Positions and sizes are copied from template controls on the form, such as
  ''' ItemInfoPnl and LblItemCodeSrc, so moving those templates in the designer moves every
  ''' generated row. LpnId is not read here.
  ''' </summary>
  Private Sub AddRef(Row As DataRow, Section As String, LpnCode As String, LpnId As Integer)
    Try
      Dim PnlItemInfo As Panel
      Dim LblItemCodeLblValue As Label
      Dim LblItemDescriptionLblValue As Label
      Dim LblItemQtyValue As Label
      Dim LblItemUomValue As Label
      Dim BtnLpiInfo As Button
      Dim LblItemLine As Label
      Dim itemCont As Integer

      ' The HPanels key is taken before the counter moves, so the first row ever gets key 0, while
      ' the button name below uses the value after the increment.
      itemCont = CountPanel
      CountPanel += 1

      PnlItemInfo = New Panel
      LblItemDescriptionLblValue = New Label
      LblItemQtyValue = New Label
      LblItemCodeLblValue = New Label
      LblItemUomValue = New Label
      BtnLpiInfo = New Button
      LblItemLine = New Label


      'poup menú
      Dim PopMenu As New ContextMenu
      Dim mit_ViewDetailSku As New MenuItem
      mit_ViewDetailSku.Text = MobileLang.ViewDetailSkuSelectLbl
      AddHandler mit_ViewDetailSku.Click, AddressOf MitSelect_Click
      PopMenu.MenuItems.Add(mit_ViewDetailSku)

      PnlItemInfo.Controls.Add(LblItemCodeLblValue)
      PnlItemInfo.Controls.Add(LblItemDescriptionLblValue)
      PnlItemInfo.Controls.Add(LblItemQtyValue)
      PnlItemInfo.Controls.Add(LblItemUomValue)
      PnlItemInfo.ContextMenu = PopMenu

      ' Only source rows get the select button, so destination rows can be viewed but never picked
      ' for a transfer.
      If Section = TypeSection.SRC Then PnlItemInfo.Controls.Add(BtnLpiInfo)
      PnlItemInfo.Controls.Add(LblItemLine)

      PnlItemInfo.Dock = DockStyle.Top
      PnlItemInfo.Location = New Point(0, 0)
      PnlItemInfo.Name = "ItemInfoPnl"
      PnlItemInfo.Size = ItemInfoPnl.Size
      ' The panel's Tag holds the item as the detail menu (MitSelect_Click) reads it.
      PnlItemInfo.Tag = New BrireRa.VinLpnItemsVo4SDO With {.LpiId = CLng(Row("LPI_ID")), .LpnCode = LpnCode, .LpnOwnerId = _Definitions.ctx.TmtOwner.OwnId, .LpnDepotId = _Definitions.ctx.TmtDepot.DptId}

      
      Select Case Section
        Case TypeSection.SRC
          PnlItemInfo.Parent = PnlDetailSrc
        Case TypeSection.DST
          PnlItemInfo.Parent = PnlDetailDst
      End Select

      LblItemCodeLblValue.Font = New Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
      LblItemCodeLblValue.ForeColor = System.Drawing.Color.DarkBlue
      LblItemCodeLblValue.Location = LblItemCodeSrc.Location
      LblItemCodeLblValue.Name = "ItemInfoCodeLblValue"
      LblItemCodeLblValue.Size = LblItemCodeSrc.Size
      LblItemCodeLblValue.Text = Row("Sku").ToString

      LblItemDescriptionLblValue.ForeColor = System.Drawing.Color.Black
      LblItemDescriptionLblValue.Location = LblItemDescription.Location
      LblItemDescriptionLblValue.Name = "ItemInfoDescriptionLblValue"
      LblItemDescriptionLblValue.Size = LblItemDescription.Size
      LblItemDescriptionLblValue.Text = Row("Descripcion").ToString

      LblItemQtyValue.ForeColor = System.Drawing.Color.Black
      LblItemQtyValue.Location = LblItemQtySrc.Location
      LblItemQtyValue.Name = "ItemInfoQtyLblValue"
      LblItemQtyValue.Size = LblItemQtySrc.Size
      LblItemQtyValue.Text = Row("Und").ToString

      LblItemUomValue.ForeColor = System.Drawing.Color.Black
      LblItemUomValue.Location = LblItemUomSrc.Location
      LblItemUomValue.Name = "ItemInfoUomLblValue"
      LblItemUomValue.Size = LblItemUomSrc.Size
      LblItemUomValue.Text = String.Empty

      BtnLpiInfo.BackColor = System.Drawing.Color.LightGray
      BtnLpiInfo.Location = BtnSelectItemSrc.Location
      BtnLpiInfo.BackColor = System.Drawing.Color.DodgerBlue
      BtnLpiInfo.Name = "BtnSelectItemSrc_" & CountPanel
      BtnLpiInfo.Size = BtnSelectItemSrc.Size
      BtnLpiInfo.TabIndex = 3
      ' Packs LPI_ID, Sku, plate code, an empty unit description and Und, separated by "¿".
      ' BtnSelectItemSrc_Click splits the fields back in this exact order, so both sides must
      ' change together. For example, "5¿A1¿P9¿¿12" yields LpiId 5, MaiSku "A1", LpnCode "P9", an
      ' empty UomDescription and LpiQty 12.
      BtnLpiInfo.Tag = Row("LPI_ID").ToString & "¿" & Row("Sku").ToString & "¿" & LpnCode & "¿" & String.Empty & "¿" & Row("Und").ToString
      BtnLpiInfo.BringToFront()
      Select Case Section
        Case TypeSection.SRC  'Source
          AddHandler BtnLpiInfo.Click, AddressOf BtnSelectItemSrc_Click
      End Select

      LblItemLine.Dock = DockStyle.Bottom
      LblItemLine.Font = New Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
      LblItemLine.ForeColor = System.Drawing.Color.DarkGray
      LblItemLine.Location = ItemInfoLineLbl.Location
      LblItemLine.Name = "ItemInfoLineLbl"
      LblItemLine.Size = ItemInfoLineLbl.Size
      LblItemLine.Text = "__________________________________"
      LblItemLine.TextAlign = System.Drawing.ContentAlignment.TopCenter
      
      HPanels.Add(itemCont, PnlItemInfo) 'Guarda en la hashtable
      
    Catch ex As System.Exception
      ' Errors only reach debug output, with no message. A row lacking LPI_ID fails before it gets
      ' a parent and never appears; one lacking a later column such as Sku stays on screen half
      ' built.
      System.Diagnostics.Debug.WriteLine(ex.Message)
    End Try
  End Sub

  ''' <summary>
  ''' Transfers the typed quantity of the selected source item to the destination plate after a
  ''' Yes/No confirmation that defaults to No. An empty quantity exits silently before any other
  ''' check. The unit in the prompt is LpnItemSelect.UomDescription, which AddRef's Tag leaves
  ''' empty.
  ''' </summary>
  Private Sub BtnTransaction_Click(sender As System.Object, e As System.EventArgs) Handles BtnTransaction.Click
    Try
      If TxtQtySrc.Text = "" Then Exit Sub
      If Not LpnItemSelect Is Nothing Then
        If System.Windows.Forms.MessageBox.Show(MobileLang.TransactionConfirm1 & " " & TxtQtySrc.Text & " " & LpnItemSelect.UomDescription & " " & MobileLang.TransactionConfirm2 & LpnItemSelect.MaiSku & "] " & MobileLang.TransactionConfirm3 & strLpnDstCode & "] ?", MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
          ' With a known destination location this is a plain transfer. With none, including
          ' before any destination has loaded while numLpnDstId is still 0, the operator must read
          ' a location, and TransferAndLocateLnp moves and places the stock in one call.
          If Not String.IsNullOrEmpty(strLpnDstLocation) Then
            _Definitions.ServiceMobile.TransferLnps(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, numLpnSrcId, LpnItemSelect.LpiId, numLpnDstId, TxtQtySrc.Text, _Definitions.ctx.TscUser.UsrName)
            System.Windows.Forms.MessageBox.Show(MobileLang.TransactionDoIt, MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2)
          Else
            Dim InputResult As InputBoxLocationFrm = New InputBoxLocationFrm(MobileLang.InputBoxLocationFrmTitleLbl, True, False, False)
            Dim Loc As BrireRa.VlyLocationsVo1SDO = InputResult.ShowDialog

            ' When the location dialog returns Nothing, an alert is shown and no transfer is sent,
            ' yet the steps below still reload both halves and clear the selection.
            If Loc Is Nothing Then
              System.Windows.Forms.MessageBox.Show(MobileLang.InputBoxLocationFrmInvalidReadingAlert, MobileLang.AppMsgBoxAlertTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            Else
              _Definitions.ServiceMobile.TransferAndLocateLnp(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, numLpnSrcId, LpnItemSelect.LpiId, numLpnDstId, TxtQtySrc.Text, "U", Loc.LocReference, _Definitions.ctx.TscUser.UsrName)
              System.Windows.Forms.MessageBox.Show(MobileLang.TransactionDoIt, MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2)
            End If
          End If

          ' Both halves reload from their first page so each side shows the moved quantity. If a
          ' service call above throws, the Catch skips these steps and the selection is kept.
          RefreshLpnItemListSrc(0, strLpnSrcCode)
          RefreshLpnItemListDst(0, strLpnDstCode)
          LpnItemSelect = Nothing
          LblSelectSrc.Text = ""
          TxtQtySrc.Text = ""
          TxtQtySrc.Visible = False
        End If
      Else
        'Alerta pidiendo escoger un item
        System.Windows.Forms.MessageBox.Show(MobileLang.TransactionEmptyItemSelectAlert, MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
      End If
    Catch ex As Exception
      System.Windows.Forms.MessageBox.Show(ex.Message, MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
    End Try
  End Sub

  ''' <summary>
  ''' Expects a Tag shaped like "prefix.N", where N is an HPanels key; a Tag without a dot or with a
  ''' non-integer second part raises, and the message is shown.
  ''' </summary>
  Private Sub BtnChildSrc_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    Dim Btn As Button

    Try
      Btn = CType(sender, Button)
      Dim PnlItemInfo As Panel
      Dim A() As String = Btn.Tag.ToString.Split(".")
      PnlItemInfo = CType(HPanels(Integer.Parse(A(1))), Panel)
    Catch ex As System.Exception
      System.Windows.Forms.MessageBox.Show(ex.Message, MobileLang.AppMsgBoxErrorTitle, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation, System.Windows.Forms.MessageBoxDefaultButton.Button1)
    End Try
  End Sub

  Private Sub BtnSelectLpnSrc_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    Try
      Dim Btn As Button = CType(sender, Button)
    Catch ex As System.Exception
      System.Windows.Forms.MessageBox.Show(ex.Message, MobileLang.AppMsgBoxErrorTitle, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation, System.Windows.Forms.MessageBoxDefaultButton.Button1)
    End Try
  End Sub

  ''' <summary>
  ''' Turns the Tag written by AddRef back into LpnItemSelect and prefills the quantity box with the
  ''' row's whole Und value, which the operator may lower before transferring. The box is shown and
  ''' LpnItemSelect replaced before parsing, so a short Tag or a non-numeric LPI_ID or Und leaves
  ''' them in that state and shows the error.
  ''' </summary>
  Private Sub BtnSelectItemSrc_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    Try
      Dim Btn As Button = CType(sender, Button)
      Dim LpiLpn() As String = CType(Btn.Tag, String).Split("¿")

      TxtQtySrc.Visible = True
      LpnItemSelect = New BrireRa.VinLpnItemsVo4SDO
      LpnItemSelect.LpiId = CType(LpiLpn(0), Long)
      LpnItemSelect.MaiSku = CType(LpiLpn(1), String)
      LpnItemSelect.LpnCode = CType(LpiLpn(2), String)
      LpnItemSelect.UomDescription = CType(LpiLpn(3), String)
      LpnItemSelect.LpiQty = CType(LpiLpn(4), Decimal)
      LblSelectSrc.Text = LpnItemSelect.MaiSku
      TxtQtySrc.Text = LpnItemSelect.LpiQty
    Catch ex As Exception
      System.Windows.Forms.MessageBox.Show(ex.Message, MobileLang.AppMsgBoxErrorTitle, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation, System.Windows.Forms.MessageBoxDefaultButton.Button1)
    End Try
  End Sub

  Private Sub BtnChildDst_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    Dim Btn As Button

    Try
      Btn = CType(sender, Button)
      Dim PnlItemInfo As Panel
      Dim A() As String = Btn.Tag.ToString.Split(".")
      PnlItemInfo = CType(HPanels(Integer.Parse(A(1))), Panel)

    Catch ex As System.Exception
      System.Windows.Forms.MessageBox.Show(ex.Message, MobileLang.AppMsgBoxErrorTitle, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation, System.Windows.Forms.MessageBoxDefaultButton.Button1)
    End Try
  End Sub

  Private Sub BtnSelectLpnDst_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    Try
      Dim Btn As Button = CType(sender, Button)

    Catch ex As System.Exception
      System.Windows.Forms.MessageBox.Show(ex.Message, MobileLang.AppMsgBoxErrorTitle, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation, System.Windows.Forms.MessageBoxDefaultButton.Button1)
    End Try
  End Sub

  Private Sub BtnSelectItemDst_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    Try
      Dim Btn As Button = CType(sender, Button)
      Dim LpiLpn() As String = Btn.Tag.ToString.Split("*")

    Catch ex As System.Exception
      System.Windows.Forms.MessageBox.Show(ex.Message, MobileLang.AppMsgBoxErrorTitle, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation, System.Windows.Forms.MessageBoxDefaultButton.Button1)
    End Try
  End Sub

#Region "Source"
  ''' <summary>
  ''' Creates the source worker once and wires its handlers. The completed handler runs on the UI
  ''' thread when the worker is started from it, which is why it can update controls.
  ''' </summary>
  Private Sub InitBWSrc()
    mBWSrc = New System.ComponentModel.BackgroundWorker()
    AddHandler mBWSrc.RunWorkerCompleted, AddressOf mBW_RunWorkerCompletedSrc
    AddHandler mBWSrc.DoWork, AddressOf mBW_DoWorkSrc
    mBWSrc.WorkerReportsProgress = True
    mBWSrc.WorkerSupportsCancellation = True
    TxtLpnSrc.Focus()
  End Sub
  ''' <summary>
  ''' Clears the current source rows and HPanels, records the code and SKU for the worker, then
  ''' starts it at the given offset. RunWorkerAsync throws while this worker is still busy, so a new
  ''' request must wait for the completed handler. That handler's Finally resets the wait cursor set
  ''' here.
  ''' </summary>
  Private Sub RefreshLpnItemListSrc(ByVal CurrentIndex As Integer, ByVal LpnCode As String, Optional ByVal Sku As String = Nothing)
    Cursor.Current = Cursors.WaitCursor
    ClearItemPanels(PnlDetailSrc)
    HPanels.Clear()
    CodeLpnSrc = LpnCode
    SkuValueSrc = Sku
    mBWSrc.RunWorkerAsync(CurrentIndex)
  End Sub

  Private Sub mBW_DoWorkSrc(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
    Dim CurrentIndex As Integer = CType(e.Argument, Integer)
    ' Stored on the worker thread so that the range label and paging use the offset that was
    ' actually queried.
    CurrentIndexSrc = CurrentIndex
    ' This is reset before the call, so a call that throws leaves it Nothing. The completed
    ' handler then shows the error.
    resultLpnSrc = Nothing
    If String.IsNullOrEmpty(strOrdenamiento) Then
      boolOrdenamiento = False
      ' The query pages from row CurrentIndex + 1 with FetchSizeSrc rows. An empty strOrdenamiento
      ' falls back to the "1 DESC" order.
      resultLpnSrc = DalvodexAMService.findTinLpnByCodeVOCriteria(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, CodeLpnSrc, "1 DESC", CurrentIndex + 1, FetchSizeSrc)
    Else
      boolOrdenamiento = True
      resultLpnSrc = DalvodexAMService.findTinLpnByCodeVOCriteria(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, CodeLpnSrc, strOrdenamiento, CurrentIndex + 1, FetchSizeSrc)
    End If
  End Sub

  ''' <summary>
  ''' Parses the response. Element 0 is the plate header, element 1 the total item count, element 2
  ''' the pipe-separated column titles, and each later element one pipe-separated row; all values
  ''' load into dsConsulta.materiales as strings.
  ''' </summary>
  Private Sub mBW_RunWorkerCompletedSrc(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
    Try
      ' Rethrowing sends a failed service call to the Catch, where it is shown; a Nothing result
      ' then exits with nothing drawn.
      If e.Error IsNot Nothing Then Throw e.Error
      If resultLpnSrc Is Nothing Then Exit Sub

      Dim numRows As Integer = 0
      Dim valor As Integer = 0
      Dim Row As Data.DataRow
      Dim rowMaterial As ConsultaDataSet.materialesRow = Nothing
      ' The table is rebuilt on every load because its columns come from the response itself.
      dsConsulta.materiales.Columns.Clear()
      dsConsulta.materiales.Rows.Clear()
      For intRow As Integer = 0 To resultLpnSrc.Length - 1
        Select Case intRow
          Case 0
          Case 1
            numRows = Integer.Parse(resultLpnSrc(intRow))
            LpnItemsCountSrc = numRows
          Case 2
            'Columnas
            For Each ColumnsTitle As String In resultLpnSrc(intRow).Split("|")
              ' Spaces are removed and "/" and "-" become "_", so "Unit / Qty" becomes "Unit_Qty".
              ' AddRef reads LPI_ID, Sku, Descripcion and Und, so the titles must reduce to
              ' exactly those names.
              strNombreColumna = ColumnsTitle.Replace(" ", "").Replace("/", "_").Replace("-", "_")
              dsConsulta.materiales.Columns.Add(strNombreColumna, System.Type.GetType("System.String"))
            Next
          Case Else
            'Filas
            valor = 0
            rowMaterial = dsConsulta.materiales.NewmaterialesRow()
            For Each ItemValue As String In resultLpnSrc(intRow).Split("|")
              ' Values go in by position: a row with more fields than columns raises and is shown,
              ' while a shorter row leaves its last columns unset.
              rowMaterial(valor) = ItemValue
              valor = valor + 1
            Next
            dsConsulta.materiales.AddmaterialesRow(rowMaterial)
        End Select
      Next
      ' The header layout is "id,location|description|code". For "17,B2|Open|P9" the id is 17, the
      ' location "B2", the status "Open" and the code "P9". A header missing any of these parts
      ' raises before any row is drawn.
      strLpnSrcLocation = resultLpnSrc(0).Split("|")(0).Split(",")(1)
      strLpsSrcDescription = resultLpnSrc(0).Split("|")(1)
      strLpnSrcCode = resultLpnSrc(0).Split("|")(2)
      numLpnSrcId = CInt(resultLpnSrc(0).Split("|")(0).Split(",")(0))
      TbSource.Text = MobileLang.TransactionLpnTbSrc & " [" & strLpnSrcCode & "]"
      LblLpnStatusSrc.Text = strLpsSrcDescription
      LblLpnLocationSrc.Text = strLpnSrcLocation

      ' A total of 0 stops after the header, leaving no rows and the range label unchanged.
      If numRows = 0 Then Exit Sub
      For Each Row In dsConsulta.materiales
        AddRef(Row, TypeSection.SRC, strLpnSrcCode, numLpnSrcId)
      Next

      ' With CurrentIndexSrc 5 and a total of 12, the end is 5 + Min(5, 7) = 10, the label reads
      ' "6 - 10 de 12" and both buttons are on. At offset 10 the end is 10 + Min(5, 2) = 12, the
      ' label reads "11 - 12 de 12", and Next is off because 15 is not below 12.
      Dim intEndRange As Integer = CurrentIndexSrc + Math.Min(FetchSizeSrc, numRows - CurrentIndexSrc)
      LblRangeLpnSrc.Text = String.Format("{0} - {1} de {2}", CurrentIndexSrc + 1, intEndRange, Me.LpnItemsCountSrc)
      BtnPreviousRangeLpnSrc.Enabled = (CurrentIndexSrc > 0)
      BtnNextRangeLpnSrc.Enabled = (CurrentIndexSrc + FetchSizeSrc) < Me.LpnItemsCountSrc
    Catch ex As System.Exception
      Cursor.Current = Cursors.Default
      System.Windows.Forms.MessageBox.Show(ex.Message, MobileLang.AppMsgBoxErrorTitle, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation, System.Windows.Forms.MessageBoxDefaultButton.Button1)
    Finally
      Cursor.Current = System.Windows.Forms.Cursors.Default
    End Try

  End Sub


  ''' <summary>
  ''' Enter with a non-blank code resets the source half and loads the first page of that code; the
  ''' text is passed untrimmed.
  ''' </summary>
  Private Sub TxtLpnSrc_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtLpnSrc.KeyUp
    Try
      If e.KeyCode = Windows.Forms.Keys.Enter Then
        If Me.TxtLpnSrc.Text.Trim <> "" Then
          Dim Code As String = Me.TxtLpnSrc.Text
          ClearPanel(TypeSection.SRC)
          RefreshLpnItemListSrc(0, Code)
        End If
      End If
    Catch ex As Exception
      System.Windows.Forms.MessageBox.Show(ex.Message, MobileLang.AppMsgBoxErrorTitle, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation, System.Windows.Forms.MessageBoxDefaultButton.Button1)
    End Try
  End Sub


  ''' <summary>
  ''' Does nothing until a source query has returned; after that it reloads the current page of the
  ''' plate code taken from the header.
  ''' </summary>
  Private Sub BtnRefreshSrc_Click(sender As System.Object, e As System.EventArgs) Handles BtnRefreshLpnSrc.Click
    If resultLpnSrc Is Nothing Then Exit Sub
    Me.SkuValueSrc = ""
    RefreshLpnItemListSrc(CurrentIndexSrc, strLpnSrcCode)
  End Sub

  ''' <summary>
  ''' Offsets only move from 0 in steps of FetchSizeSrc, and this button is enabled only above 0, so
  ''' it returns to the previous page.
  ''' </summary>
  Private Sub BtnPreviousRangeSrc_Click(sender As System.Object, e As System.EventArgs) Handles BtnPreviousRangeLpnSrc.Click
    RefreshLpnItemListSrc(CurrentIndexSrc - FetchSizeSrc, strLpnSrcCode)
  End Sub

  ''' <summary>
  ''' Enabled only while CurrentIndexSrc + FetchSizeSrc is below the last loaded total, so the next
  ''' offset starts at a row inside that total.
  ''' </summary>
  Private Sub BtnNextRangeSrc_Click(sender As System.Object, e As System.EventArgs) Handles BtnNextRangeLpnSrc.Click
    RefreshLpnItemListSrc(CurrentIndexSrc + FetchSizeSrc, strLpnSrcCode)
  End Sub

  ''' <summary>
  ''' The arrow text doubles as the state: "˅" means the navigator panel is showing, and a click
  ''' hides it and switches to "^".
  ''' </summary>
  Private Sub Button1Src_Click(sender As System.Object, e As System.EventArgs) Handles BtnMoreLpnSrc.Click
    If BtnMoreLpnSrc.Text = "˅" Then
      BtnMoreLpnSrc.Text = "^"
      PnlNavigatorSearchSrc.Visible = False
    Else
      BtnMoreLpnSrc.Text = "˅"
      PnlNavigatorSearchSrc.Visible = True
    End If
  End Sub

  ''' <summary>
  ''' Acts only after a source query has returned and on a non-blank entry; the SKU is stored in
  ''' SkuValueSrc and the list restarts at offset 0 of the loaded plate.
  ''' </summary>
  Private Sub TxtListSkuSearchSrc_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtListSkuSearchSrc.KeyUp
    Try
      If e.KeyCode = Windows.Forms.Keys.Enter Then
        If resultLpnSrc IsNot Nothing Then
          If Me.TxtListSkuSearchSrc.Text.Trim <> "" Then
            RefreshLpnItemListSrc(0, strLpnSrcCode, TxtListSkuSearchSrc.Text)
          End If
        End If
      End If
    Catch ex As Exception
      System.Windows.Forms.MessageBox.Show(ex.Message, MobileLang.AppMsgBoxErrorTitle, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation, System.Windows.Forms.MessageBoxDefaultButton.Button1)
    End Try
  End Sub


  Private Sub BtnInterfaceSrc_Click(sender As Object, e As EventArgs) Handles BtnInterfaceSrc.Click

  End Sub

#End Region

#Region "Destination"
  ''' <summary>
  ''' Wires the destination worker to mBW_DoWork and mBW_RunWorkerCompleted, the destination
  ''' counterparts of the source handlers.
  ''' </summary>
  Private Sub InitBWDst()
    mBWDst = New System.ComponentModel.BackgroundWorker()
    AddHandler mBWDst.RunWorkerCompleted, AddressOf mBW_RunWorkerCompleted
    AddHandler mBWDst.DoWork, AddressOf mBW_DoWork
    mBWDst.WorkerReportsProgress = True
    mBWDst.WorkerSupportsCancellation = True

  End Sub
  ''' <summary>
  ''' Also clears HPanels, so a destination reload drops the source rows' entries, although those
  ''' panels stay on screen.
  ''' </summary>
  Private Sub RefreshLpnItemListDst(ByVal CurrentIndex As Integer, ByVal LpnCode As String, Optional ByVal Sku As String = Nothing)
    Cursor.Current = Cursors.WaitCursor
    ClearItemPanels(PnlDetailDst)
    HPanels.Clear()
    CodeLpnDst = LpnCode
    SkuValueDst = Sku
    mBWDst.RunWorkerAsync(CurrentIndex)
  End Sub
  ''' <summary>
  ''' Runs the same query as the source worker with the destination code and page size; a call that
  ''' throws leaves resultLpnDst Nothing.
  ''' </summary>
  Private Sub mBW_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
    Dim CurrentIndex As Integer = CType(e.Argument, Integer)
    CurrentIndexDst = CurrentIndex
    resultLpnDst = Nothing
    If String.IsNullOrEmpty(strOrdenamiento) Then
      boolOrdenamiento = False
      resultLpnDst = DalvodexAMService.findTinLpnByCodeVOCriteria(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, CodeLpnDst, "1 DESC", CurrentIndex + 1, FetchSizeDst)
    Else
      boolOrdenamiento = True
      resultLpnDst = DalvodexAMService.findTinLpnByCodeVOCriteria(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, CodeLpnDst, strOrdenamiento, CurrentIndex + 1, FetchSizeDst)
    End If
  End Sub

  ''' <summary>
  ''' Parses the response exactly as the source handler does, into dsConsultaDst.materiales, and
  ''' also reveals BtnInterfaceDst once a header is read.
  ''' </summary>
  Private Sub mBW_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
    Try
      If e.Error IsNot Nothing Then Throw e.Error
      If resultLpnDst Is Nothing Then Exit Sub

      Dim numRows As Integer = 0
      Dim valor As Integer = 0
      Dim Row As Data.DataRow
      Dim rowMaterial As ConsultaDataSet.materialesRow = Nothing
      dsConsultaDst.materiales.Columns.Clear()
      dsConsultaDst.materiales.Rows.Clear()
      For intRow As Integer = 0 To resultLpnDst.Length - 1
        Select Case intRow
          Case 0
          Case 1
            numRows = Integer.Parse(resultLpnDst(intRow))
            LpnItemsCountDst = numRows
          Case 2
            'Columnas
            For Each ColumnsTitle As String In resultLpnDst(intRow).Split("|")
              strNombreColumna = ColumnsTitle.Replace(" ", "").Replace("/", "_").Replace("-", "_")
              dsConsultaDst.materiales.Columns.Add(strNombreColumna, System.Type.GetType("System.String"))
            Next
          Case Else
            'Filas
            valor = 0
            rowMaterial = dsConsultaDst.materiales.NewmaterialesRow()
            For Each ItemValue As String In resultLpnDst(intRow).Split("|")
              rowMaterial(valor) = ItemValue
              valor = valor + 1
            Next
            dsConsultaDst.materiales.AddmaterialesRow(rowMaterial)
        End Select
      Next
      ' This location decides in BtnTransaction_Click whether the transfer must also ask for a
      ' location.
      strLpnDstLocation = resultLpnDst(0).Split("|")(0).Split(",")(1)
      strLpsDstDescription = resultLpnDst(0).Split("|")(1)
      strLpnDstCode = resultLpnDst(0).Split("|")(2)
      numLpnDstId = CInt(resultLpnDst(0).Split("|")(0).Split(",")(0))
      TbDestination.Text = MobileLang.TransactionLpnTbDst & " [" & strLpnDstCode & "]"
      ' Shown after every header that parses, even when the plate has no items.
      BtnInterfaceDst.Visible = True
      LblLpnStatusDst.Text = strLpsDstDescription
      LblLpnLocationDst.Text = strLpnDstLocation

      If numRows = 0 Then Exit Sub
      For Each Row In dsConsultaDst.materiales
        AddRef(Row, TypeSection.DST, strLpnDstCode, numLpnDstId)
      Next

      ' Uses the same range arithmetic as the source half, with FetchSizeDst and the destination
      ' total.
      Dim intEndRange As Integer = CurrentIndexDst + Math.Min(FetchSizeDst, numRows - CurrentIndexDst)
      LblRangeLpnDst.Text = String.Format("{0} - {1} de {2}", CurrentIndexDst + 1, intEndRange, Me.LpnItemsCountDst)
      BtnPreviousRangeLpnDst.Enabled = (CurrentIndexDst > 0)
      BtnNextRangeLpnDst.Enabled = (CurrentIndexDst + FetchSizeDst) < LpnItemsCountDst
    Catch ex As System.Exception
      Cursor.Current = Cursors.Default
      System.Windows.Forms.MessageBox.Show(ex.Message, MobileLang.AppMsgBoxErrorTitle, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation, System.Windows.Forms.MessageBoxDefaultButton.Button1)
    Finally
      Cursor.Current = System.Windows.Forms.Cursors.Default
    End Try
  End Sub


  ''' <summary>
  ''' Enter with a non-blank code resets the destination half and loads the first page of that code.
  ''' </summary>
  Private Sub TxtLpnDst_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtLpnDst.KeyUp
    Try
      If e.KeyCode = Windows.Forms.Keys.Enter Then
        If Me.TxtLpnDst.Text.Trim <> "" Then
          Dim Dst As String = Me.TxtLpnDst.Text
          ClearPanel(TypeSection.DST)
          RefreshLpnItemListDst(0, Dst)
        End If
      End If
    Catch ex As Exception
      System.Windows.Forms.MessageBox.Show(ex.Message, MobileLang.AppMsgBoxErrorTitle, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation, System.Windows.Forms.MessageBoxDefaultButton.Button1)
    End Try
  End Sub


  ''' <summary>
  ''' Does nothing until a destination query has returned; after that it reloads the current page of
  ''' the header's plate code.
  ''' </summary>
  Private Sub BtnRefresh_Click(sender As Object, e As EventArgs) Handles BtnRefreshLpnDst.Click
    If resultLpnDst Is Nothing Then Exit Sub
    Me.SkuValueDst = ""
    RefreshLpnItemListDst(CurrentIndexDst, strLpnDstCode)
  End Sub

  Private Sub BtnPreviousRange_Click(sender As Object, e As EventArgs) Handles BtnPreviousRangeLpnDst.Click
    RefreshLpnItemListDst(CurrentIndexDst - FetchSizeDst, strLpnDstCode)
  End Sub

  Private Sub BtnNextRange_Click(sender As Object, e As EventArgs) Handles BtnNextRangeLpnDst.Click
    RefreshLpnItemListDst(CurrentIndexDst + FetchSizeDst, strLpnDstCode)
  End Sub

  ''' <summary>
  ''' Uses the same arrow toggle as the source half, for PnlNavigatorSearch.
  ''' </summary>
  Private Sub Button1_Click(sender As Object, e As EventArgs) Handles BtnMoreLpnDst.Click
    If BtnMoreLpnDst.Text = "˅" Then
      BtnMoreLpnDst.Text = "^"
      PnlNavigatorSearch.Visible = False
    Else
      BtnMoreLpnDst.Text = "˅"
      PnlNavigatorSearch.Visible = True
    End If
  End Sub

  ''' <summary>
  ''' Acts only after a destination query has returned and on a non-blank entry, restarting at
  ''' offset 0 of the loaded plate.
  ''' </summary>
  Private Sub TxtListSkuSearch_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtListSku.KeyUp
    Try
      If e.KeyCode = Windows.Forms.Keys.Enter Then
        If resultLpnDst IsNot Nothing Then
          If Me.TxtListSku.Text.Trim <> "" Then
            RefreshLpnItemListDst(0, strLpnDstCode, TxtListSku.Text)
          End If
        End If
      End If
    Catch ex As Exception
      System.Windows.Forms.MessageBox.Show(ex.Message, MobileLang.AppMsgBoxErrorTitle, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation, System.Windows.Forms.MessageBoxDefaultButton.Button1)
    End Try
  End Sub

#End Region

#Region "LPN Menú"
  Private Sub LoadLPN(o As BrireRa.VinLpnsVo2SDO, Section As String)

  End Sub
  Private Sub BtnInterfaceDst_Click(sender As Object, e As EventArgs) Handles BtnInterfaceDst.Click
    Try
      ' On Yes, the destination plate's interface is opened and the destination reloads from index 0.
      If System.Windows.Forms.MessageBox.Show(MobileLang.LpnOIAlert, MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
        Cursor.Current = Cursors.WaitCursor
        ' If LpnOpenInterface throws, the Catch shows the error and the destination is not
        ' reloaded.
        _Definitions.ServiceMobile.LpnOpenInterface(numLpnDstId, _Definitions.ctx.TscUser.UsrName)
        RefreshLpnItemListDst(0, strLpnDstCode)
        System.Windows.Forms.MessageBox.Show(MobileLang.LpnDoItOIAlert, MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.OK, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
      Else
        ' The No branch shows an alert with Yes and No buttons, and the answer is not read.
        System.Windows.Forms.MessageBox.Show(MobileLang.LpnOINotValidAlert, MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
      End If
    Catch ex As Exception
      Cursor.Current = Cursors.Default
      System.Windows.Forms.MessageBox.Show(ex.Message, MobileLang.AppMsgBoxErrorTitle, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation, System.Windows.Forms.MessageBoxDefaultButton.Button1)
    Finally
      Cursor.Current = System.Windows.Forms.Cursors.Default
    End Try
  End Sub
#End Region

#Region "Tab"

  ''' <summary>
  ''' Tab 0 focuses the source field and tab 1 the destination field; any other index changes
  ''' nothing. The constructor also calls it, so the starting tab's field gets focus.
  ''' </summary>
  Private Sub SelectTxtFromTab()
    If TabControl1.SelectedIndex = 0 Then
      Me.TxtLpnSrc.Focus()
    ElseIf TabControl1.SelectedIndex = 1 Then
      Me.TxtLpnDst.Focus()
    End If
  End Sub

  Private Sub TabControl1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
    SelectTxtFromTab()
  End Sub
#End Region

#Region "Ver detalle del producto"
  ''' <summary>
  ''' Each call replaces _Definitions._QueryViewDetailSkuFrm with a new form. The row is then found
  ''' through the menu: the item's parent ContextMenu gives SourceControl, the panel the menu was
  ''' opened on, whose Tag AddRef set.
  ''' </summary>
  Private Sub MitSelect_Click(sender As System.Object, e As System.EventArgs)
    Try
      _Definitions._QueryViewDetailSkuFrm = New QueryViewDetailSkuFrm

      Dim mMenuItem As System.Windows.Forms.MenuItem = DirectCast(sender, System.Windows.Forms.MenuItem)
      Dim mContextMenu As System.Windows.Forms.ContextMenu = DirectCast(mMenuItem.Parent, System.Windows.Forms.ContextMenu)
      Dim PnlLpnInfo As Panel = DirectCast(mContextMenu.SourceControl, Panel)
      Dim LpnItemInfo As BrireRa.VinLpnItemsVo4SDO = CType(PnlLpnInfo.Tag, DalvoDex.BrireRa.VinLpnItemsVo4SDO)
      'Mostrar formulario con detalle de escaneo
      _Definitions._QueryViewDetailSkuFrm.Show()
      _Definitions._QueryViewDetailSkuFrm.Refresh()
      _Definitions._QueryViewDetailSkuFrm.Initialize(LpnItemInfo.LpnOwnerId, LpnItemInfo.LpnDepotId, LpnItemInfo.LpiId, LpnItemInfo.LpnCode)
    Catch ex As Exception
      ' Failures here are shown to the operator.
      System.Diagnostics.Debug.WriteLine(ex.Message)
      System.Windows.Forms.MessageBox.Show(ex.Message, MobileLang.AppMsgBoxErrorTitle, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation, System.Windows.Forms.MessageBoxDefaultButton.Button1)
    End Try
  End Sub
#End Region


End Class
