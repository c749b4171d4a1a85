''' <summary>
''' Looks up a material code through the warehouse service and shows its stock rows a page at a
''' time, both as a list and as a one-row-at-a-time detail tab. Entering a code runs QueryItem,
''' which resolves one item (asking the user when several match), stores its SKU and then calls
''' Search. Search asks the service for one page, rebuilds the materiales table from the
''' pipe-delimited strings it gets back, and fills ListView1 through LoadListView. Paging state
''' (Skip, Take, EstimateRowCount), the order string strOrdenamiento and the per-column sort rows in
''' dtOrdenamiento persist between calls, so every re-query (paging, sorting, restore, relocate,
''' transfer) goes back through Search with the same SKU. The detail tab reads its labels straight
''' from the ListView subitems of the selected row, and the lot filter narrows the list using rows
''' already in the current page.
''' </summary>
Public Class ConsultaMaterialFrm_Mod
    Dim DalvodexAMService As DalvoDex.BrireRa.DalvodexAMService
    Dim Item As DalvoDex.BrireRa.VmtItemsVo4SDO
    ''' <summary>
    ''' One-based index of the first row of the current page; Search sends it to the service along
    ''' with Take.
    ''' </summary>
    Dim Skip As Int32
    Dim Take As Int32 = 20
    ''' <summary>
    ''' Total row count the service reports in the first element of its reply; the paging buttons
    ''' compare Skip + Take against it.
    ''' </summary>
    Dim EstimateRowCount As Int64
    ''' <summary>
    ''' One-based position of the row shown on the detail tab within the rows ListView1 currently
    ''' holds; TakeFrm = 1 makes its buttons step one row at a time.
    ''' </summary>
    Dim SkipFrm As Int32
    Dim TakeFrm As Int32 = 1
    Dim EstimateRowCountFrm As Int64
    Dim strUbicacion As String = String.Empty
    Dim strMuelleEntrada As String = String.Empty
    Dim strMuelleSalida As String = String.Empty
    Dim strId As String = String.Empty
    ''' <summary>
    ''' Order clause sent to the service, built as "column DIR" pairs joined by commas, for example
    ''' "4 ASC,7 DESC"; empty means the default "12 ASC" is used.
    ''' </summary>
    Dim strOrdenamiento As String = ""
    ''' <summary>
    ''' Set by Search to True when strOrdenamiento is non-empty, so the order buttons know a comma
    ''' is needed before appending.
    ''' </summary>
    Dim boolOrdenamiento As Boolean = False
    Dim numColumna As Integer = 0
    Dim strNombreColumna As String = ""
    Dim numUnidadBase As Integer = 7
    Dim strCode As String = String.Empty
    Dim strSku As String = String.Empty
    Dim strLpiId As Int64 = 0
    ''' <summary>
    ''' Rows matched by the lot filter; Nothing means no filter is active, and btnEliminarFiltro
    ''' only reloads the list when it isn't Nothing.
    ''' </summary>
    Dim drsFiltro As DataRow()
    ''' <summary>
    ''' False forces Search to rebuild the ListView headers and the dtOrdenamiento rows; once they
    ''' are built, later pages and sorts reuse them.
    ''' </summary>
    Dim boolColumnsCreated As Boolean = False
    ''' <summary>
    ''' Click counter stored in dtOrdenamiento as the "orden" value, so the most recently clicked
    ''' column sorts last in the order clause.
    ''' </summary>
    Dim numColumnClick As Integer = 0
    Dim SeleccionarTodos As Boolean = False
    Sub New()
        InitializeComponent()
        SetResources()
    End Sub
    ''' <summary>
    ''' Paging starts at row 1 with both range button pairs disabled until a search returns rows.
    ''' </summary>
    Private Sub ConsultaMaterialFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            bsResultado.DataSource = Me.dsConsulta
            DalvodexAMService = New DalvoDex.BrireRa.DalvodexAMService
            Me.Skip = 1
            Me.EstimateRowCount = 0
            Me.BtnPreviousRange.Enabled = False
            Me.BtnNextRange.Enabled = False
            Me.SkipFrm = 1
            Me.EstimateRowCountFrm = 0
            Me.BtnPreviousRangeFrm.Enabled = False
            Me.BtnNextRangeFrm.Enabled = False
            Me.Initialize()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub SetResources()
        Me.Text = My.Resources.MobileLang.AppName
        Me.LblTitle.Text = My.Resources.MobileLang.ConsultaMaterialFrmTitleLbl
        Me.MIBackForm.Text = My.Resources.MobileLang.AppBackFormBtn
    End Sub
    Private Sub ClearFormItems()
        lblSku.Text = String.Empty
        lblDescripcionSku.Text = String.Empty
        lblLpn.Text = String.Empty
        lblUbicacion.Text = String.Empty
        lblUnidades.Text = String.Empty
        lblEmpaque.Text = String.Empty
        lblReserva.Text = String.Empty
        lblEmbalaje.Text = String.Empty
        lblEstado.Text = String.Empty
        lblDias.Text = String.Empty
        lblLote.Text = String.Empty
        lblCaducidad.Text = String.Empty
        lblSerial.Text = String.Empty
    End Sub
    ''' <summary>
    ''' Resets the form to its empty state; runs on load and before going back to the queries menu,
    ''' so the next visit starts with no SKU rows, no sort and no filter.
    ''' </summary>
    Public Sub Initialize()

        ClearFormItems()
        dtOrdenamiento.Rows.Clear()
        dsConsulta.materiales.Clear()
        ' Clearing this flag together with the ListView columns makes the next Search recreate the
        ' headers and the sort-tracking rows from scratch.
        boolColumnsCreated = False
        ListView1.Columns.Clear()
        InitMenu()
        TabControl1.TabIndex = 0
        ListView1.Items.Clear()
        numColumnClick = 0
        Me.strOrdenamiento = String.Empty
        pnlFiltro.Visible = False
        drsFiltro = Nothing
        LblCurrentUser.Text = ctx.TscUser.UsrName
        txtCodigo.Text = String.Empty
        ApplyRole()
        ' Clears the table's columns as well as its rows, so Search must add the columns again
        ' from the service's header line.
        SetGrid()
        txtCodigo.Text = String.Empty
        lblDescripcion.Text = String.Empty
        chkUbicacion.Checked = True
        chkMuelleEntrada.Checked = False
        chkMuelleSalida.Checked = False
        LblRange.Text = "0 - 0 de 0"
        LblRangeFrm.Text = "0 - 0 de 0"
        strOrdenamiento = ""
        lblOrdenamiento.Text = "Por Defecto"
        txtCodigo.Focus()
    End Sub
    Sub ApplyRole()
    End Sub
    Private Sub BackForm_Action()
        _QueriesMenuFrm.Show()
        _QueriesMenuFrm.BringToFront()
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Builds the three location flags as "Y"/"N", queries one page for strSku, then parses the
    ''' reply: element 0 is the total row count, element 1 is the column names and every later
    ''' element is one row, all split on "|". Ends by clearing txtCodigo, and the cursor is reset in
    ''' Finally even on failure.
    ''' </summary>
    Public Sub Search()
        Try
            Cursor.Current = Cursors.WaitCursor
            strUbicacion = "N"
            strMuelleEntrada = "N"
            strMuelleSalida = "N"
            Dim drNew As ConsultaDataSet.materialesRow = Nothing
            Dim strDelimeter As String = "|"
            Dim numColumn As Integer = 0
            If chkUbicacion.Checked = True Then
                strUbicacion = "Y"
            End If
            If chkMuelleEntrada.Checked = True Then
                strMuelleEntrada = "Y"
            End If
            If chkMuelleSalida.Checked = True Then
                strMuelleSalida = "Y"
            End If
            Dim Temp() As String
            If String.IsNullOrEmpty(strOrdenamiento) = True Then
                boolOrdenamiento = False
                lblOrdenamiento.Text = "Por Defecto"
                ' With no sort chosen the service is asked to order by column 12 ascending.
                Temp = DalvodexAMService.findTinMaterialByCodeVOCriteria(ctx.TmtOwner.OwnId, ctx.TmtDepot.DptId, strSku, strUbicacion, strMuelleEntrada, strMuelleSalida, "12 ASC", Skip, Take)
            Else
                boolOrdenamiento = True
                lblOrdenamiento.Text = strOrdenamiento
                Temp = DalvodexAMService.findTinMaterialByCodeVOCriteria(ctx.TmtOwner.OwnId, ctx.TmtDepot.DptId, strSku, strUbicacion, strMuelleEntrada, strMuelleSalida, strOrdenamiento, Skip, Take)
            End If
            If Not Temp Is Nothing Then
                ' Columns are cleared only when the reply is non-empty, because the header line
                ' that follows re-adds all of them.
                If Temp.Length > 0 Then
                    SetGrid()
                End If
                Dim strColumn As String = String.Empty
                For i As Integer = 0 To Temp.Length - 1
                    Select Case i
                        Case 0 'Estimate Row Count
                            ' The count is parsed as a 32-bit integer even though the field holds
                            ' 64 bits.
                            EstimateRowCount = Int32.Parse(Temp(i))

                        Case 1 'DataSet Columns Names                            
                            ' Header names have spaces removed and "/" and "-" turned into "_" so
                            ' they can be used as DataTable column names and inside Compute
                            ' expressions.
                            For j As Integer = 0 To Temp(i).Split(strDelimeter).Length - 1
                                strColumn = Temp(i).Split(strDelimeter)(j)
                                strNombreColumna = strColumn.Replace(" ", "").Replace("/", "_").Replace("-", "_")
                                dsConsulta.materiales.Columns.Add(strNombreColumna, Type.GetType("System.String"))
                                ' After the sixth header an extra "Cantidad" column is inserted,
                                ' so the table has one column more than the service sends and
                                ' every table column after index 6 is shifted by one.
                                If j = 5 Then
                                    dsConsulta.materiales.Columns.Add("Cantidad", Type.GetType("System.String"))
                                End If

                            Next
                        Case Else 'DataSet Columns Values
                            numColumn = 0
                            drNew = dsConsulta.materiales.NewmaterialesRow
                            ' Maps table columns back to source fields: columns 0 to 5 take fields
                            ' 0 to 5, column 6 (Cantidad) holds field 6 minus field 8, and each
                            ' column j above 6 takes field j - 1. With fields 6 = "10.5" and 8 =
                            ' "2", Cantidad gets 8.5 and column 7 still holds the raw "10.5".
                            For j As Integer = 0 To dsConsulta.materiales.Columns.Count - 1
                                If (j = 6) Then
                                    ' The dot in field 6 is replaced with a comma before CDec
                                    ' parses it under the current culture; the string field 8 is
                                    ' then converted implicitly for the subtraction.
                                    drNew(numColumn) = Convert.ToDouble(CDec(Temp(i).Split(strDelimeter)(6).Replace(".", ","))) - Temp(i).Split(strDelimeter)(8)
                                ElseIf j > 6 Then
                                    drNew(numColumn) = Temp(i).Split(strDelimeter)(j - 1)
                                Else
                                    drNew(numColumn) = Temp(i).Split(strDelimeter)(j)
                                End If
                                numColumn += 1
                            Next
                            dsConsulta.materiales.AddmaterialesRow(drNew)

                    End Select
                Next
                If EstimateRowCount > 0 Then
                    pnlFiltro.Visible = True
                    ListView1.Items.Clear()
                    Dim numAncho As Integer = 0
                    Dim numI As Integer = 0
                    If Temp IsNot Nothing Then
                        ' Header widths are computed once per column set; later pages and sorts
                        ' keep the widths of the first result.
                        If Not boolColumnsCreated Then
                            boolColumnsCreated = True
                            ListView1.Columns.Clear()
                            ' Column 0 is a narrow "X" column with no data field; clicking it
                            ' toggles the check state of every row, and its dtOrdenamiento row is
                            ' index 0.
                            ListView1.Columns.Add("X", 20, HorizontalAlignment.Center)
                            dtOrdenamiento.Rows.Add(numI, "X", "", 0)
                            numI = 1
                            ' Each header's width is 10 pixels per character of whichever is
                            ' longer, the column name or the largest value in the column, so a
                            ' name of 8 characters over values of 5 gives 80; the "No." column is
                            ' fixed at 34.
                            For i As Integer = 0 To dsConsulta.materiales.Columns.Count - 1
                                strColumn = dsConsulta.materiales.Columns(i).ColumnName.Replace(" ", "").Replace("/", "_").Replace("-", "_")
                                strNombreColumna = strColumn

                                If Not strColumn = "No." Then
                                    numUnidadBase = 10
                                    If dsConsulta.materiales.Compute("max(" & strNombreColumna & ")", "").ToString.Length < strNombreColumna.Length.ToString Then
                                        numAncho = strColumn.Length.ToString * Me.numUnidadBase
                                    Else
                                        numAncho = dsConsulta.materiales.Compute("max(" & strNombreColumna & ")", "").ToString.Length.ToString * Me.numUnidadBase
                                    End If
                                Else
                                    numAncho = 34
                                End If
                                If i = 6 Then
                                    dsConsulta.materiales.Columns.Item(i + 1).MaxLength = numAncho
                                Else
                                    dsConsulta.materiales.Columns.Item(i).MaxLength = numAncho
                                End If
                                ' LPI_ID and table column 6 (Cantidad) are added with width 0, so
                                ' they stay in the list and keep subitem positions aligned but
                                ' cannot be seen.
                                If (strColumn = "LPI_ID" Or i = 6) Then
                                    numAncho = 0
                                End If
                                ' The Material column gets no header and no dtOrdenamiento row;
                                ' LoadListView skips the same column, so header index k and
                                ' subitem index k stay in step.
                                If Not strColumn = "Material" Then
                                    ListView1.Columns.Add(strColumn, numAncho, HorizontalAlignment.Left)
                                    ' dtOrdenamiento keeps one row per visible header with its
                                    ' ListView index, name, direction and click order;
                                    ' ListView1_ColumnClick reads it to rebuild strOrdenamiento.
                                    dtOrdenamiento.Rows.Add(numI, strColumn, "", 0)
                                    numI += 1
                                End If

                            Next
                        End If
                        LoadListView()
                    End If
                Else
                    pnlFiltro.Visible = False
                    ListView1.Items.Clear()
                End If
                If EstimateRowCount > 0 Then
                    ' Builds the "from al to de total" label. With Take 20 and total 45: Skip 1
                    ' shows "1 al 20 de 45", Skip 21 shows "21 al 40 de 45", Skip 41 shows "41 al
                    ' 45 de 45".
                    If Skip = 1 Then
                        LblRange.Text = String.Format("{0} al {1} de {2}", Skip, Math.Min(Take, EstimateRowCount), EstimateRowCount)
                    Else
                        LblRange.Text = String.Format("{0} al {1} de {2}", Skip, Math.Min(Skip + Take - 1, EstimateRowCount), EstimateRowCount)
                    End If
                Else
                    MessageBox.Show("No se encontro información para el item seleccionado")
                End If
                ' Only the Next button is updated here; Previous is set by the range click
                ' handlers and by Load.
                BtnNextRange.Enabled = ((Skip + Take) <= EstimateRowCount)
            End If
            txtCodigo.Text = String.Empty
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds every ListView row from the current materiales table, leaving out the Material
    ''' column, then selects the first row and resets the detail position to row 1. Exceptions are
    ''' rethrown to the caller.
    ''' </summary>
    Private Sub LoadListView()
        Try
            ListView1.Items.Clear()
            Dim myListView As ListViewItem = New ListViewItem
            For i As Integer = 0 To dsConsulta.materiales.Rows.Count - 1
                strLpiId = 0
                ' A new ListViewItem already has one empty subitem, which lines up with the "X"
                ' column, so data values start at subitem 1.
                myListView = New ListViewItem
                For j As Integer = 0 To dsConsulta.materiales.Columns.Count - 1
                    If Not (dsConsulta.materiales.Columns(j).ColumnName.Trim = "Material") Then
                        myListView.SubItems.Add(dsConsulta.materiales.Rows(i).Item(j).ToString)
                    End If
                Next
                ListView1.Items.Add(myListView).Tag = strLpiId
            Next

            If ListView1.Items.Count > 0 Then
                ListView1.Items.Item(0).Selected = True
                SkipFrm = 1
            End If
        Catch ex As Exception

            Throw ex
        End Try
    End Sub
    Private Sub SetGrid()
        dsConsulta.materiales.Columns.Clear()
        dsConsulta.materiales.Rows.Clear()
    End Sub
    ''' <summary>
    ''' Asks the service for the items matching Code. Element 0 of the reply is not an item, so
    ''' Temp.Count - 1 is the number of matches: 0 shows a not-found message, 1 uses Temp(1)
    ''' directly, and more opens a chooser. The chosen row's fields 0, 1 and 3 give the id, SKU and
    ''' description before Search runs.
    ''' </summary>
    Private Sub QueryItem(ByVal Code As String)
        Try
            Cursor.Current = Cursors.WaitCursor
            Dim Temp() As String = DalvodexAMService.findItemsByCodeVOCriteria(ctx.TmtOwner.OwnId, ctx.TmtDepot.DptId, Code)
            If Not (Temp Is Nothing) Then
                If Not String.IsNullOrEmpty(Code) Then

                    Cursor.Current = Cursors.Default
                    ClearItem()
                    Select Case Temp.Count - 1
                        Case 0
                            SetGrid()
                            ListView1.Items.Clear()
                            MessageBox.Show(My.Resources.MobileLang.TinItemCodeNotFound, My.Resources.MobileLang.AppMsgBoxNotValidAlert, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                            Exit Sub

                        Case 1

                        Case Else
                            ' Each chooser column row holds the item property name, the header
                            ' text and the width in pixels.
                            Dim columns As String(,) = New String(1, 2) {}
                            columns(0, 0) = "MaiSku"
                            columns(0, 1) = My.Resources.MobileLang.InboundOrderFrmSkuLbl
                            columns(0, 2) = "30"
                            columns(1, 0) = "MaiDescription"
                            columns(1, 1) = My.Resources.MobileLang.InboundOrderFrmDescriptionLbl
                            columns(1, 2) = "200"
                            ' Chooser entries are built from every match row, taking field 0 as
                            ' MaiId, field 1 as MaiSku and field 3 as MaiDescription.
                            Dim INFO As New SelectItemFrm(My.Resources.MobileLang.SelectItemFrmTitleLbl, My.Resources.MobileLang.SelectItemFrmTextLbl, Temp.Skip(1).Select(Function(t) New DalvoDex.BrireRa.VmtItemsVo4SDO With {.MaiId = t.Split("|")(0), .MaiSku = t.Split("|")(1), .MaiDescription = t.Split("|")(3)}).ToArray, columns, "VmtItemsVo4SDO")
                            Item = INFO.ShowDialog
                            INFO.Dispose()
                            ' Nothing from the chooser ends the lookup without changing the
                            ' current SKU or running Search.
                            If Item Is Nothing Then
                                Exit Sub
                            End If
                            ' The chosen item's row is read below as the match.
                            Temp(1) = Temp.First(Function(t) t.StartsWith(Item.MaiId & "|"))
                    End Select
                    Me.strSku = Temp(1).Split("|")(1)
                    Me.lblDescripcion.Text = Temp(1).Split("|")(3)
                    Me.strId = Temp(1).Split("|")(0)

                    Search()
                Else

                    MessageBox.Show(My.Resources.MobileLang.TinItemCodeNotFound, My.Resources.MobileLang.AppMsgBoxNotValidAlert, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                End If
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub
    Private Sub ClearItem()

        Me.lblDescripcion.Text = String.Empty
        Me.txtCodigo.Focus()
    End Sub

    ''' <summary>
    ''' Drops every sort choice: clears the order string and click counter, strips the "&lt;" and
    ''' "&gt;" markers from the headers, blanks the directions in dtOrdenamiento, then runs Search
    ''' so the service uses the default order.
    ''' </summary>
    Private Sub Restaurar()
        Try
            strOrdenamiento = String.Empty
            numColumnClick = 0
            For i As Integer = 0 To Me.ListView1.Columns.Count - 1
                Me.ListView1.Columns.Item(i).Text = ListView1.Columns.Item(i).Text.Replace("<", "").Replace(">", "")
            Next
            For n As Integer = 0 To dtOrdenamiento.Rows.Count - 1
                dtOrdenamiento.Rows(n).Item("ordenamiento") = ""
                dtOrdenamiento.Rows(n).Item("orden") = 0

            Next
            Search()
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub
    Private Sub BtnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRefresh.Click
        ' Refresh runs only while txtCodigo holds text; Search clears that box after each query.
        If Not String.IsNullOrEmpty(txtCodigo.Text) Then
            Restaurar()
        End If
    End Sub
    Private Sub contextMenu1_Popup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles contextMenu1.Popup

    End Sub
    Private Sub btnRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestaurar.Click
        ' Unlike Refresh, Restore also returns to the first page and the first detail row.
        Skip = 1
        SkipFrm = 1
        Restaurar()
    End Sub
    Private Sub BtnPreviousRange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreviousRange.Click
        Try
            ' With Take 20, going back from Skip 21 to 1 is allowed because 21 - 20 = 1; from Skip
            ' 1 the button turns off.
            If Skip - Take >= 1 Then
                Skip -= Take
                Search()
            End If
            BtnPreviousRange.Enabled = (Skip - Take >= 1)
            BtnNextRange.Enabled = ((Skip + Take) <= EstimateRowCount)
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub BtnNextRange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNextRange.Click
        Try
            ' The next page exists when its first row, Skip + Take, is still within the total:
            ' from Skip 21 with a total of 45 it moves to 41, then 61 > 45 turns Next off.
            If ((Skip + Take) <= EstimateRowCount) Then
                Skip += Take
                Search()
            End If
            BtnPreviousRange.Enabled = (Skip - Take >= 1)
            BtnNextRange.Enabled = ((Skip + Take) <= EstimateRowCount)
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub btnOrdenAscendente_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Appends the current column only when splitting the order string on the column number
            ' leaves it in one piece, that is when that number does not appear yet; a comma
            ' separates it from an existing clause, so "3 ASC" with column 5 becomes "3 ASC,5
            ' ASC".
            If strOrdenamiento.Split(CStr(numColumna)).Length = 1 Or String.IsNullOrEmpty(strOrdenamiento) Then
                If boolOrdenamiento Then
                    strOrdenamiento = strOrdenamiento & ","
                End If
                strOrdenamiento = strOrdenamiento & CStr(numColumna) & " ASC"
            End If
            Search()
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub btnOrdenDescendente_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If strOrdenamiento.Split(CStr(numColumna)).Length = 1 Or String.IsNullOrEmpty(strOrdenamiento) Then
                If boolOrdenamiento Then
                    strOrdenamiento = strOrdenamiento & ","
                End If
                strOrdenamiento = strOrdenamiento & CStr(numColumna) & " DESC"
            End If
            Search()
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub
    Private Sub MIBackForm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MIBackForm.Click
        Me.Initialize()
        Me.BackForm_Action()
    End Sub
    Private Sub txtCodigo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyUp
        Try
            If e.KeyCode = Keys.Enter Then
                Me.strCode = Me.txtCodigo.Text
                ' A search needs both a code and at least one of the three location checkboxes,
                ' since those become the Y/N flags Search sends.
                If Not String.IsNullOrEmpty(strCode) And (chkUbicacion.Checked Or chkMuelleEntrada.Checked Or chkMuelleSalida.Checked) Then
                    ' A new code always starts from the first page and the first detail row.
                    Me.Skip = 1
                    Me.SkipFrm = 1
                    Me.QueryItem(Me.strCode)
                Else
                    MessageBox.Show("Es necesario seleccionar un criterio de busqueda")
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub btnBorrarCodigo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub btnBorrarCodigo_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBorrarCodigo.Click
        ClearItem()
    End Sub
    Private Sub txtFiltro_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFiltro.KeyUp
        Try
            If e.KeyCode = Keys.Enter Then
                FiltrarLote()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Keeps only rows of the current page whose Lote equals the typed text, doubling any single
    ''' quote so the DataTable filter expression stays valid, and shows them in the same column
    ''' layout as LoadListView.
    ''' </summary>
    Private Sub FiltrarLote()
        Try
            Dim strTxtFiltro As String = txtFiltro.Text.Trim()
            drsFiltro = dsConsulta.materiales.Select("Lote = '" & strTxtFiltro.Replace("'", "''") & "'", "")
            txtFiltro.Text = String.Empty
            ' With no match drsFiltro is an empty array rather than Nothing, so the remove-filter
            ' panel is shown and its button still restores the full list.
            If drsFiltro.Length > 0 Then
                ListView1.Items.Clear()
                Dim myListView As ListViewItem = New ListViewItem
                For i As Integer = 0 To drsFiltro.Length - 1
                    strLpiId = 0
                    myListView = New ListViewItem
                    For j As Integer = 0 To dsConsulta.materiales.Columns.Count - 1
                        If Not dsConsulta.materiales.Columns(j).ColumnName.Trim = "Material" Then

                            myListView.SubItems.Add(drsFiltro(i).Item(j).ToString)


                        End If
                    Next
                    ListView1.Items.Add(myListView).Tag = strLpiId
                Next
                SkipFrm = 1
                pnlEliminarFiltro.Visible = True
            Else
                pnlEliminarFiltro.Visible = True
                MessageBox.Show("No se encontro información para el filtro ingresado ")
            End If
            txtFiltro.Focus()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Removes the lot filter by clearing drsFiltro and rebuilding the list from all rows of the
    ''' current page.
    ''' </summary>
    Private Sub btnEliminarFiltro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarFiltro.Click
        Try
            txtFiltro.Text = String.Empty
            If drsFiltro IsNot Nothing Then
                drsFiltro = Nothing
                pnlEliminarFiltro.Visible = False
                LoadListView()
            End If
            txtFiltro.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Column 0 toggles the check state of every row. Columns above 1 cycle sorting: a header
    ''' holding "&gt;" switches to descending, any other header goes ascending, and the column gets
    ''' the next click number so it sorts after the others. The order clause is rebuilt from all
    ''' sorted columns in click order, for example clicking 4, then 7, then 4 again gives "7 ASC,4
    ''' DESC".
    ''' </summary>
    Private Sub ListView1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListView1.ColumnClick
        Try
            numColumna = e.Column
            If numColumna = 0 Then
                If SeleccionarTodos Then
                    SeleccionarTodos = False
                Else
                    SeleccionarTodos = True
                End If
                For i As Integer = 0 To ListView1.Items.Count - 1
                    ListView1.Items.Item(i).Checked = SeleccionarTodos
                Next
            Else
                If numColumna > 1 Then
                    Dim boolASC As Boolean = True
                    If ListView1.Columns.Item(e.Column).Text.Split(">").Length > 1 Then
                        boolASC = False
                    End If
                    ' The ListView index doubles as the column number the service sorts by, which
                    ' is why the dtOrdenamiento rows store the ListView index.
                    Dim drsOrdenamiento As DataRow() = dtOrdenamiento.Select("idcolumna = " & numColumna & "", "")
                    If drsOrdenamiento.Length > 0 Then
                        If boolASC Then
                            drsOrdenamiento(0).Item("ordenamiento") = "ASC"
                        Else
                            drsOrdenamiento(0).Item("ordenamiento") = "DESC"

                        End If
                        drsOrdenamiento(0).Item("orden") = numColumnClick
                    End If
                    strOrdenamiento = String.Empty
                    Dim listDrs As DataRow() = dtOrdenamiento.Select("ordenamiento <> ''", "orden asc")
                    For i As Integer = 0 To listDrs.Length - 1
                        If i = listDrs.Length - 1 Then
                            strOrdenamiento &= listDrs(i).Item("idcolumna") & " " & listDrs(i).Item("ordenamiento")
                        Else
                            strOrdenamiento &= listDrs(i).Item("idcolumna") & " " & listDrs(i).Item("ordenamiento") & ","
                        End If
                    Next
                    ' The header text is rebuilt from the stored name, so the marker is replaced
                    ' rather than stacked: ">" marks ascending and "<" descending.
                    If drsOrdenamiento(0).Item("ordenamiento") = "ASC" Then
                        ListView1.Columns.Item(e.Column).Text = ">" & drsOrdenamiento(0).Item("nombrecolumna")
                    End If
                    If drsOrdenamiento(0).Item("ordenamiento") = "DESC" Then
                        ListView1.Columns.Item(e.Column).Text = "<" & drsOrdenamiento(0).Item("nombrecolumna")
                    End If
                    Search()
                    ' The counter is raised after Search, so the next clicked column gets a higher
                    ' order value.
                    numColumnClick = numColumnClick + 1
                End If
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub MitRelocate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MitRelocate.Click
        Try
            ' Both actions require a current row in bsResultado, which Load binds to dsConsulta.
            If bsResultado.Current IsNot Nothing Then
                Cursor.Current = Cursors.WaitCursor
                ' The relocate form is created once and reused; it gets this form and ListView1,
                ' and an OK result re-runs Search so the list shows the changed stock.
                If _RelocateLpnsFrm Is Nothing Then
                    _RelocateLpnsFrm = New RelocateSelectedLpnsFrm
                End If
                _RelocateLpnsFrm.Initialize(Me, ListView1, True)
                If _RelocateLpnsFrm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Search()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub
    Private Sub MitTransfer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MitTransfer.Click
        Try
            If bsResultado.Current IsNot Nothing Then
                Cursor.Current = Cursors.WaitCursor
                ' Same pattern as relocate: the transfer form is reused, receives strLpiId and
                ' ListView1, and an OK result refreshes the page.
                If _TransferLpnsFrm Is Nothing Then
                    _TransferLpnsFrm = New TransferLpnsFrm
                End If
                _TransferLpnsFrm.Initialize(Me, Me.strLpiId, ListView1, True)
                If _TransferLpnsFrm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Search()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub
    Private Sub MitSeleccionarLote_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MitSeleccionarLote.Click
        Try
            If ListView1.SelectedIndices.Count > 0 Then
                ' Subitem 13 is the value InitFrm shows as the lot, so it seeds the filter box and
                ' applies the lot filter for the selected row's lot.
                If Not String.IsNullOrEmpty(Me.ListView1.Items(ListView1.SelectedIndices.Item(0)).SubItems(13).Text) Then
                    Me.txtFiltro.Text = Me.ListView1.Items(ListView1.SelectedIndices.Item(0)).SubItems(13).Text
                    FiltrarLote()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Tab 1 is the detail view and opens only with a selected row, whose one-based position
    ''' becomes SkipFrm; without a selection the tab switches back to 0. Returning to tab 0
    ''' reselects the row last shown in detail.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        Try
            If TabControl1.SelectedIndex = 1 Then
                ClearFormItems()
                If ListView1.SelectedIndices.Count > 0 Then
                    SkipFrm = ListView1.Items(ListView1.SelectedIndices.Item(0)).Index + 1
                    InitNavegatorFrm()
                    InitFrm(SkipFrm)
                Else
                    TabControl1.SelectedIndex = 0
                End If
            Else
                If ListView1.Items.Count > 0 Then
                    ListView1.Items.Item(SkipFrm - 1).Selected = True
                End If
            End If
            ' The main menu is disabled while the detail tab is showing.
            InitMenu()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Turns the one-based position into a list index, treating 0 or less as the first row, and
    ''' copies that row's subitems 3 to 15 into the detail labels, skipping subitem 6; the
    ''' description comes from the looked-up item rather than from the row.
    ''' </summary>
    Private Sub InitFrm(ByVal Index As Integer)
        Try
            If Index > 0 Then
                Index = Index - 1
            Else
                Index = 0
            End If
            Me.lblSku.Text = ListView1.Items(Index).SubItems(3).Text
            Me.lblDescripcionSku.Text = Me.lblDescripcion.Text.Trim()
            Me.lblLpn.Text = ListView1.Items(Index).SubItems(4).Text
            Me.lblUbicacion.Text = ListView1.Items(Index).SubItems(5).Text
            Me.lblUnidades.Text = ListView1.Items(Index).SubItems(7).Text
            Me.lblEmpaque.Text = ListView1.Items(Index).SubItems(8).Text
            Me.lblReserva.Text = ListView1.Items(Index).SubItems(9).Text
            Me.lblEmbalaje.Text = ListView1.Items(Index).SubItems(10).Text
            Me.lblEstado.Text = ListView1.Items(Index).SubItems(11).Text
            Me.lblDias.Text = ListView1.Items(Index).SubItems(12).Text
            Me.lblLote.Text = ListView1.Items(Index).SubItems(13).Text
            Me.lblCaducidad.Text = ListView1.Items(Index).SubItems(14).Text
            Me.lblSerial.Text = ListView1.Items(Index).SubItems(15).Text
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub InitMenu()
        If TabControl1.SelectedIndex = 1 Then
            MIMenu.Enabled = False
        Else
            MIMenu.Enabled = True
        End If
    End Sub
    Private Sub BtnNextRangeFrm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNextRangeFrm.Click
        Try
            ' Detail navigation moves within the rows ListView1 now shows, one row per click,
            ' without asking the service again.
            If SkipFrm + TakeFrm <= EstimateRowCountFrm Then
                SkipFrm += TakeFrm
                SearchFrm()
            End If
            BtnPreviousRangeFrm.Enabled = (SkipFrm - TakeFrm >= 1)
            BtnNextRangeFrm.Enabled = (SkipFrm + TakeFrm <= EstimateRowCountFrm)
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub BtnPreviousRangeFrm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreviousRangeFrm.Click
        Try
            If SkipFrm - TakeFrm >= 1 Then
                SkipFrm -= TakeFrm
                SearchFrm()
            End If
            BtnPreviousRangeFrm.Enabled = (SkipFrm - TakeFrm >= 1)
            BtnNextRangeFrm.Enabled = (SkipFrm + TakeFrm <= EstimateRowCountFrm)
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Refreshes the detail counter and buttons, then loads the row at SkipFrm into the labels;
    ''' exceptions go back to the calling button handler.
    ''' </summary>
    Private Sub SearchFrm()
        Try
            Cursor.Current = Cursors.WaitCursor
            InitNavegatorFrm()
            InitFrm(SkipFrm)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub InitNavegatorFrm()
        Try
            ' The form count is the number of rows the list shows for the current page, at most
            ' Take, not the service's total.
            EstimateRowCountFrm = ListView1.Items.Count
            If EstimateRowCountFrm > 0 Then
                ' Shows the detail position as "position de count", for example "3 de 20".
                LblRangeFrm.Text = String.Format("{0} de {1}", SkipFrm, EstimateRowCountFrm)
            Else
                MessageBox.Show("No se encontro información para el item seleccionado")
            End If
            ' With TakeFrm = 1, Previous is enabled from row 2 on and Next up to the
            ' second-to-last row.
            BtnPreviousRangeFrm.Enabled = (SkipFrm - TakeFrm >= 1)
            BtnNextRangeFrm.Enabled = (SkipFrm + TakeFrm <= EstimateRowCountFrm)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
End Class
