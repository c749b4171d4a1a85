''' <summary>
''' Looks up a license plate number (LPN) entered in the code box and shows its location, its state
''' and a paged grid of its contents. Search sends the LPN, owner, depot, an order clause and the
''' Skip/Take window to DalvodexAMService. It then rebuilds the dsConsulta.materiales columns from
''' the header row that comes back, fills the rows and sizes each grid column from its data. The
''' Enter key and the refresh, restore, sort and previous/next buttons all change shared state
''' (strLpn, strOrdenamiento, Skip) and then call Search again. Initialize resets the screen before
''' the form hands control back to the queries menu.
''' </summary>
Public Class ConsultaLpnlFrm
    Private DalvodexAMService As BrireRa.DalvodexAMService
    Private Item As BrireRa.VmtItemsVo4SDO
    ''' <summary>
    ''' 1-based position of the first row on the current page, not a count of rows skipped; Load,
    ''' Enter and restore set it back to 1.
    ''' </summary>
    Private Skip As Integer
    Private Take As Integer = 20
    ''' <summary>
    ''' Total row count reported by the service; it decides the range label and whether the
    ''' next-page button is enabled.
    ''' </summary>
    Private EstimateRowCount As Long
    Private strUbicacion As String = String.Empty
    Private strMuelleEntrada As String = String.Empty
    Private strMuelleSalida As String = String.Empty
    Private strId As String = String.Empty
    ''' <summary>
    ''' Comma-joined order clause built from grid column numbers, such as "2 ASC,4 DESC"; empty
    ''' means the default order "1 DESC" is used.
    ''' </summary>
    Private strOrdenamiento As String = ""
    ''' <summary>
    ''' Set by Search to whether an order clause was in use; the sort buttons read it to know
    ''' whether a comma must be added before the next term.
    ''' </summary>
    Private boolOrdenamiento As Boolean = False
    Private numColumna As Integer = 0
    Private strNombreColumna As String = ""
    ''' <summary>
    ''' Pixels per character used to size grid columns, 7 by default and 12 for the Sku2 column.
    ''' </summary>
    Private numUnidadBase As Integer = 7
    ''' <summary>
    ''' The LPN last confirmed with Enter; Search queries with it, and refresh does nothing while it
    ''' is empty.
    ''' </summary>
    Private strLpn As String = String.Empty

    Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        SetResources()

    End Sub

    ''' <summary>
    ''' Binds the grid to the dataset table and starts with paging disabled until a search reports a
    ''' row count.
    ''' </summary>
    Private Sub ConsultaLpnlFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            bsResultado.DataSource = dsConsulta
            dtgResultado.DataSource = dsConsulta.materiales

            DalvodexAMService = New BrireRa.DalvodexAMService

            Skip = 1
            EstimateRowCount = 0
            BtnPreviousRange.Enabled = False
            BtnNextRange.Enabled = False

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub SetResources()
        Me.Text = My.Resources.MobileLang.AppName
        LblTitle.Text = My.Resources.MobileLang.QueryLpnFrmTitleLbl
        MIBackForm.Text = My.Resources.MobileLang.AppBackFormBtn
    End Sub

    ''' <summary>
    ''' Puts the screen back to a blank state, with an empty grid, no order and a zero range, so the
    ''' form is empty the next time it is shown.
    ''' </summary>
    Public Sub Initialize()
        LblCurrentUser.Text = _Definitions.ctx.TscUser.UsrName
        ApplyRole()
        SetGrid()
        txtCodigo.Text = String.Empty
        lblEstado.Text = String.Empty
        lblUbicacion.Text = String.Empty
        lblCodigo.Text = String.Empty
        LblRange.Text = "0 - 0 de 0"
        strOrdenamiento = ""
        lblOrdenamiento.Text = "Por Defecto"
        txtCodigo.Focus()
    End Sub

    Public Sub ApplyRole()
    End Sub

    Private Sub BackForm_Action()
        _Definitions._QueriesMenuFrm.Show()
        _Definitions._QueriesMenuFrm.BringToFront()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' The service returns a string array. Element 0 holds "location|state", element 1 holds the
    ''' total row count, element 2 holds the pipe-separated column headers, and each later element
    ''' holds one pipe-separated data row. The grid columns are recreated on every call because the
    ''' headers come from the response.
    ''' </summary>
    Private Sub Search()
        Try
            Cursor.Current = Cursors.WaitCursor

            strUbicacion = "N"
            strMuelleEntrada = "N"
            strMuelleSalida = "N"

            Dim rowResultado As ConsultaDataSet.materialesRow = Nothing
            Dim strDelimitador As String = "|"
            Dim i As Integer = 0
            Dim res() As String = Nothing

            ' With no user order, the service is asked for column 1 descending.
            If String.IsNullOrEmpty(strOrdenamiento) Then
                boolOrdenamiento = False
                lblOrdenamiento.Text = "Por Defecto"
                res = DalvodexAMService.findTinLpnByCodeVOCriteria(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, strLpn, "1 DESC", Skip, Take)
            Else
                boolOrdenamiento = True
                lblOrdenamiento.Text = strOrdenamiento
                res = DalvodexAMService.findTinLpnByCodeVOCriteria(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, strLpn, strOrdenamiento, Skip, Take)
            End If

            If Not res Is Nothing Then
                If res.Length > 0 Then
                    ' Clears old columns and rows before the new headers are added, so a repeated
                    ' search does not duplicate columns.
                    SetGrid()
                End If

                For j As Integer = 0 To res.Length - 1
                    Select Case j
                        Case 0
                            ' The labels are only filled when element 0 actually holds at least
                            ' two pipe-separated fields; the code box is emptied, ready for the
                            ' next entry.
                            If res(j).Split(strDelimitador).Length > 1 Then
                                lblCodigo.Text = strLpn
                                lblUbicacion.Text = res(j).Split(strDelimitador)(0)
                                lblEstado.Text = res(j).Split(strDelimitador)(1)
                                txtCodigo.Text = ""
                            End If
                        Case 1
                            EstimateRowCount = Integer.Parse(res(j))
                        Case 2
                            For Each cabecera As String In res(j).Split(strDelimitador)
                                ' Header text becomes the column name with spaces removed and "/"
                                ' and "-" turned into "_", so "Lote/Serie" becomes "Lote_Serie";
                                ' the same rule is applied again below so the style mapping names
                                ' match.
                                strNombreColumna = cabecera.Replace(" ", "").Replace("/", "_").Replace("-", "_")
                                dsConsulta.materiales.Columns.Add(strNombreColumna, Type.GetType("System.String"))
                            Next
                        Case Else
                            i = 0
                            rowResultado = dsConsulta.materiales.NewmaterialesRow()
                            For Each estado As String In res(j).Split(strDelimitador)
                                ' Fields are stored by position, so each row must follow the
                                ' header order in element 2.
                                rowResultado(i) = estado
                                i = i + 1
                            Next
                            dsConsulta.materiales.AddmaterialesRow(rowResultado)
                    End Select
                Next

                If EstimateRowCount > 0 Then
                    Dim tablestyle As New DataGridTableStyle
                    tablestyle.MappingName = "materiales"

                    For l As Integer = 0 To res(2).Split(strDelimitador).Length - 1
                        Dim cabecera As String

                        cabecera = res(2).Split(strDelimitador)(l)
                        strNombreColumna = cabecera.Replace(" ", "").Replace("/", "_").Replace("-", "_")

                        Dim tableColumn As New DataGridTextBoxColumn()

                        tableColumn.HeaderText = strNombreColumna
                        tableColumn.MappingName = strNombreColumna

                        ' The "No." column gets a fixed width of 30. For every other column, the
                        ' width is a length multiplied by numUnidadBase: the header length when it
                        ' is longer, otherwise the length of the column's largest value by string
                        ' comparison. Example: a header "Cantidad" (8) whose largest value is "99"
                        ' (2) gives 8 * 7 = 56.
                        If cabecera <> "No." Then
                            numUnidadBase = 7
                            If cabecera = "Sku2" Then
                                numUnidadBase = 12
                            End If

                            ' Compute("max(col)") on a string column returns the greatest value in
                            ' sort order, which is not necessarily the longest one.
                            If CInt(dsConsulta.materiales.Compute("max(" & strNombreColumna & ")", "").ToString.Length.ToString) < CInt(tableColumn.HeaderText.Length.ToString) Then
                                tableColumn.Width = CInt(cabecera.Length.ToString) * numUnidadBase
                            Else
                                tableColumn.Width = CInt(dsConsulta.materiales.Compute("max(" & strNombreColumna & ")", "").ToString.Length.ToString) * numUnidadBase
                            End If
                        Else
                            tableColumn.Width = 30
                        End If

                        ' Data column l matches style column l because both follow the header
                        ' order of element 2.
                        dsConsulta.materiales.Columns(l).MaxLength = tableColumn.Width

                        tablestyle.GridColumnStyles.Add(tableColumn)
                    Next

                    If tablestyle.GridColumnStyles.Count > 0 Then
                        dtgResultado.TableStyles.Clear()
                        dtgResultado.TableStyles.Add(tablestyle)
                    End If
                    ' Range label for Take = 20 and 45 rows: Skip 1 shows "1 al 20 de 45", Skip 21
                    ' shows "21 al 40 de 45", and Skip 41 shows "41 al 45 de 45".
                    If Skip = 1 Then
                        LblRange.Text = String.Format("{0} al {1} de {2}", Skip, Math.Min(Take, EstimateRowCount), EstimateRowCount)
                    Else
                        LblRange.Text = String.Format("{0} al {1} de {2}", Skip, Math.Min(Skip + Take - 1, EstimateRowCount), EstimateRowCount)
                    End If
                Else
                    MessageBox.Show("No se encontro información para el item seleccionado")
                End If

                ' Next is allowed only while another page starts within the total; at Skip 41 with
                ' 45 rows, 61 > 45 disables it.
                BtnNextRange.Enabled = (Skip + Take) <= EstimateRowCount
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default()
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Removes both the schema and the data, because Search rebuilds the columns from each
    ''' response.
    ''' </summary>
    Private Sub SetGrid()
        'Limpiando columnas y filas del grid
        dsConsulta.materiales.Columns.Clear()
        dsConsulta.materiales.Rows.Clear()
    End Sub

    ''' <summary>
    ''' Looks up items by code for the owner. No match clears the grid and warns, one match is used
    ''' directly, and several matches open a picker; a cancelled picker returns Nothing and stops
    ''' before any search.
    ''' </summary>
    Private Sub QueryItem(ByVal Code As String)
        Try
            Cursor.Current = Cursors.WaitCursor
            Dim items() As BrireRa.VmtItemsVo4SDO = _Definitions.ServiceMobile.VmtItemsVo4GetList(_Definitions.ctx.TmtOwner.OwnId, Code)
            Cursor.Current = Cursors.Default
            ClearItem()
            Select Case items.Count
                Case 0
                    SetGrid()
                    MessageBox.Show(My.Resources.MobileLang.TinItemCodeNotFound, My.Resources.MobileLang.AppMsgBoxNotValidAlert, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Exit Sub
                Case 1
                    Item = items(0)
                Case Else
                    Dim columnInfo(,) As String = {{"MaiSku", My.Resources.MobileLang.InboundOrderFrmSkuLbl, "30"}, {"MaiDescription", My.Resources.MobileLang.InboundOrderFrmDescriptionLbl, "200"}}
                    Dim selectedItem As New SelectItemFrm(My.Resources.MobileLang.SelectItemFrmTitleLbl, My.Resources.MobileLang.SelectItemFrmTextLbl, items.ToArray, columnInfo, "VmtItemsVo4SDO")
                    Item = selectedItem.ShowDialog
                    If Item Is Nothing Then Exit Sub
            End Select
            txtCodigo.Text = Item.MaiSku
            strId = Item.MaiId
            Search()
        Catch ex As Exception
            Cursor.Current = Cursors.Default()
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Clears the current LPN and its labels; clearing strLpn also makes refresh ignore clicks
    ''' until a new LPN is entered.
    ''' </summary>
    Private Sub ClearItem()
        strLpn = String.Empty
        txtCodigo.Text = String.Empty
        lblEstado.Text = String.Empty
        lblUbicacion.Text = String.Empty
    End Sub

    ''' <summary>
    ''' Drops any user order, so the next Search uses the default order while Skip is left
    ''' unchanged.
    ''' </summary>
    Private Sub Restaurar()
        Try
            strOrdenamiento = String.Empty
            Search()
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub BtnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRefresh.Click
        If Not String.IsNullOrEmpty(strLpn) Then
            Restaurar()
        End If
    End Sub

    ''' <summary>
    ''' The first two menu items are disabled on column 0 and on any column whose number already
    ''' appears in the order clause. The third item is enabled only when an order clause exists.
    ''' </summary>
    Private Sub contextMenu1_Popup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles contextMenu1.Popup
        If dtgResultado.CurrentCell.ColumnNumber = 0 Then
            contextMenu1.MenuItems(0).Enabled = False
            contextMenu1.MenuItems(1).Enabled = False
        Else
            contextMenu1.MenuItems(0).Enabled = True
            contextMenu1.MenuItems(1).Enabled = True
        End If

        If Not String.IsNullOrEmpty(strOrdenamiento) Then
            contextMenu1.MenuItems(2).Enabled = True
        Else
            contextMenu1.MenuItems(2).Enabled = False
        End If

        numColumna = dtgResultado.CurrentCell.ColumnNumber
        ' Splitting on the column number gives more than one piece when that number is already
        ' part of the clause.
        If strOrdenamiento.Split(CStr(numColumna)).Length > 1 Then
            contextMenu1.MenuItems(0).Enabled = False
            contextMenu1.MenuItems(1).Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Unlike refresh, restore also returns to the first page.
    ''' </summary>
    Private Sub btnRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestaurar.Click
        Skip = 1
        Restaurar()
    End Sub

    Private Sub BtnPreviousRange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreviousRange.Click
        Try
            ' Moves back one page only when a whole page fits before it; from Skip 21, 21 - 20 = 1
            ' is allowed and lands on Skip 1.
            If (Skip - Take) >= 1 Then
                Skip = Skip - Take
                Search()
            End If
            BtnPreviousRange.Enabled = (Skip - Take) >= 1
            BtnNextRange.Enabled = (Skip + Take) <= EstimateRowCount
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub BtnNextRange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNextRange.Click
        Try
            ' Advances only when the next page would start within the total reported by the last
            ' Search.
            If (Skip + Take) <= EstimateRowCount Then
                Skip = Skip + Take
                Search()
            End If
            BtnPreviousRange.Enabled = (Skip - Take) >= 1
            BtnNextRange.Enabled = (Skip + Take) <= EstimateRowCount
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub btnOrdenAscendente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOrdenAscendente.Click
        Try
            numColumna = dtgResultado.CurrentCell.ColumnNumber
            ' Appends "n ASC" only when column n is not yet in the clause. Example: an empty
            ' clause with column 3 gives "3 ASC"; after that search sets boolOrdenamiento, column
            ' 5 descending gives "3 ASC,5 DESC".
            If strOrdenamiento.Split(CStr(numColumna)).Length = 1 Or String.IsNullOrEmpty(strOrdenamiento) Then
                If boolOrdenamiento = True Then
                    strOrdenamiento = strOrdenamiento + ","
                End If
                strOrdenamiento = strOrdenamiento + CStr(numColumna) + " ASC"
            End If
            Search()
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub btnOrdenDescendente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOrdenDescendente.Click
        Try
            numColumna = dtgResultado.CurrentCell.ColumnNumber
            ' Same rule as ascending order, but the term appended is "n DESC".
            If strOrdenamiento.Split(CStr(numColumna)).Length = 1 Or String.IsNullOrEmpty(strOrdenamiento) Then
                If boolOrdenamiento = True Then
                    strOrdenamiento = strOrdenamiento + ","
                End If
                strOrdenamiento = strOrdenamiento + CStr(numColumna) + " DESC"
            End If
            Search()
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Resets the screen before showing the queries menu, so a later visit starts blank.
    ''' </summary>
    Private Sub MIBackForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MIBackForm.Click
        Initialize()
        BackForm_Action()
    End Sub

    Private Sub txtCodigo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyUp
        Try
            ' Enter starts a new lookup from row 1. strLpn is cleared first, so an empty entry
            ' also leaves nothing for refresh to reload.
            If e.KeyCode = Keys.Enter Then
                strLpn = String.Empty
                If Not String.IsNullOrEmpty(txtCodigo.Text) Then
                    strLpn = txtCodigo.Text
                    Skip = 1
                    Search()
                Else
                    MessageBox.Show("Es necesario ingresar el LPN")
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

End Class
