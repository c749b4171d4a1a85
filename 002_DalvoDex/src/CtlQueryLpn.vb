' Looks up an LPN code through a web service and shows its location, status and material lines in
' a paged, sortable grid. Pressing Enter in the code box stores the code in strLpn, returns to the
' first page and calls Search. Search asks the service for one page of Take rows, parses the
' returned string array, rebuilds the table's columns and a grid style with computed widths, then
' raises SearchCompleted. The paging buttons and sort menu handlers change Skip or strOrdenamiento
' and run Search again on the stored strLpn. Search relies on the service instance and grid
' binding that Initialize sets up.
Imports System.ComponentModel
Imports DalvoDex._Definitions
Imports DalvoDex.BrireRa
Imports DalvoDex.DepotLbl

Public Class CtlQueryLpn

#Region "Events"

    Public Event SearchCompleted()

#End Region

#Region "Properties"

    ''' <summary>
    ''' Exposes the internal code text box so a container can read it or replace it.
    ''' </summary>
    Public Property TextBoxCodigo() As TextBox
        Get
            Return txtCodigo
        End Get
        Set(value As TextBox)
            txtCodigo = value
        End Set
    End Property

#End Region

#Region "Membres"

    ''' <summary>
    ''' Filled from the first element of each service response, read through ValueMember and
    ''' DisplayMember, and reset by ClearItem.
    ''' </summary>
    Private _LpnId As Long
    Private _LpnCode As String
    Private DalvodexAMService As DalvodexAMService
    Private Item As VmtItemsVo4SDO
    ''' <summary>
    ''' Skip is the 1-based first row of the page and Take is the page size, so Skip 21 with Take 20
    ''' requests rows 21 to 40.
    ''' </summary>
    Private Skip As Int32 'Inicio del muestradel registro
    Private Take As Int32 = 20 'Final de la muestra del registro
    ''' <summary>
    ''' Total row count reported by the service; it decides whether the next-page button is enabled
    ''' and feeds the range label.
    ''' </summary>
    Private EstimateRowCount As Int64
    Private strUbicacion As String = String.Empty
    Private strMuelleEntrada As String = String.Empty
    Private strMuelleSalida As String = String.Empty
    Private strId As String = String.Empty
    ''' <summary>
    ''' Comma-separated ordering clauses of 1-based column number and direction, e.g. "3 ASC,5
    ''' DESC"; empty means the default ordering. boolOrdenamiento records whether the last search
    ''' used a custom ordering, so the sort handlers know to add a comma.
    ''' </summary>
    Private strOrdenamiento As String = ""
    Private boolOrdenamiento As Boolean = False
    Private numColumna As Integer = 0
    Private strNombreColumna As String = ""
    ''' <summary>
    ''' Pixels per character used to size grid columns: 7 by default, 12 for the Sku2 column.
    ''' </summary>
    Private numUnidadBase As Integer = 7
    ''' <summary>
    ''' Code last entered with Enter; paging, sorting and refresh query it again.
    ''' </summary>
    Private strLpn As String = String.Empty
#End Region

#Region "Constructor"

    Public Sub New()

        InitializeComponent()

        SetResources()
    End Sub

#End Region

#Region "Manejo de Controles"


    Private Sub SetResources()
    End Sub

    ''' <summary>
    ''' Binds the grid to the dataset, creates a new service with the query timeout, goes back to
    ''' the first page with both paging buttons off, clears the columns and labels, and drops any
    ''' custom ordering. Search's failure path also calls it.
    ''' </summary>
    Public Sub Initialize()

        bsResultado.DataSource = dsConsulta
        dtgResultado.DataSource = dsConsulta.materiales


        DalvodexAMService = New DalvodexAMService
        DalvodexAMService.Timeout = _Definitions.WSTimeOutQueries

        Skip = 1
        EstimateRowCount = 0
        BtnPreviousRange.Enabled = False
        BtnNextRange.Enabled = False

        SetGrid()

        txtCodigo.Text = String.Empty

        lblEstado.Text = String.Empty
        lblUbicacion.Text = String.Empty
        lblCodigo.Text = String.Empty
        LblRange.Text = "0 - 0 de 0"
        strOrdenamiento = ""
        boolOrdenamiento = False
        lblOrdenamiento.Text = "Por Defecto"
        txtCodigo.Focus()
    End Sub

    ''' <summary>
    ''' Shows the shared queries menu form in front and hides this control.
    ''' </summary>
    Private Sub BackForm_Action()
        _Definitions._QueriesMenuFrm.Show()
        _Definitions._QueriesMenuFrm.BringToFront()
        Hide()
    End Sub

    ''' <summary>
    ''' The service returns a string array: element 0 is "id,location|status|code", element 1 is the
    ''' total row count, element 2 holds the pipe-separated column titles, and every later element
    ''' is one pipe-separated data row.
    ''' </summary>
    Public Sub Search(ByVal LpnCode As String)
        Try
            Cursor.Current = Cursors.WaitCursor

            strUbicacion = "N"
            strMuelleEntrada = "N"
            strMuelleSalida = "N"

            Dim dataRow As ConsultaDataSet.materialesRow = Nothing

            Dim separator As String = "|"
            Dim Posicion As Integer = 0
            Dim strArrayData As String()

            'revisa si se ha hecho una ordenación por alguna columna
            If String.IsNullOrEmpty(strOrdenamiento) Then
                boolOrdenamiento = False
                lblOrdenamiento.Text = "Por Defecto"
                ' Without a custom ordering the service gets "1 DESC", meaning the first column
                ' descending.
                strArrayData = DalvodexAMService.findTinLpnByCodeVOCriteria(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, LpnCode, "1 DESC", Skip, Take)
            Else
                boolOrdenamiento = True
                lblOrdenamiento.Text = strOrdenamiento
                strArrayData = DalvodexAMService.findTinLpnByCodeVOCriteria(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, LpnCode, strOrdenamiento, Skip, Take)
            End If

            'Consulta  ordenada y el resto de columnas que arroje la consulta
            If strArrayData IsNot Nothing Then
                ' Clearing only when something came back means the new page replaces the old one
                ' rather than adding to it. It also keeps Columns.Add in case 2 from hitting names
                ' that already exist.
                If strArrayData.Length > 0 Then
                    SetGrid()
                End If
                For i As Integer = 0 To strArrayData.Length - 1
                    Select Case i
                        Case 0 'Identificador de la ubicacion
                            ' For example, "15,A-01|Activo|LPN001" gives id 15, location "A-01",
                            ' status "Activo" and code "LPN001". Fewer than three pipe fields
                            ' raises an index error, which sends control to the catch block.
                            Dim generalArray As String() = strArrayData(i).Split(",")
                            If generalArray.Length > 1 Then
                                _LpnId = generalArray(0)
                                _LpnCode = generalArray(1).Split(separator)(2)
                                lblCodigo.Text = _LpnCode
                                lblUbicacion.Text = generalArray(1).Split(separator)(0)
                                lblEstado.Text = generalArray(1).Split(separator)(1)
                                txtCodigo.Text = ""
                            End If
                        Case 1 'Contador de la cantidad de valores
                            ' A count that is not numeric throws here and goes to the catch block,
                            ' which resets the whole control.
                            EstimateRowCount = Integer.Parse(strArrayData(i))
                        Case 2 'Crea las columnas que serán utilizadas en el grid
                            For Each CellArrayTitle In strArrayData(i).Split(separator)
                                ' Titles become column names by removing spaces and turning "/"
                                ' and "-" into "_", e.g. "Fecha Vence/Lote-2" becomes
                                ' "FechaVence_Lote_2". Two titles that reduce to the same name
                                ' make Columns.Add throw.
                                strNombreColumna = CellArrayTitle.Replace(" ", "").Replace("/", "_").Replace("-", "_")
                                dsConsulta.materiales.Columns.Add(strNombreColumna, Type.GetType("System.String"))
                            Next
                        Case Else 'Llena el grid con los datos
                            Posicion = 0
                            dataRow = dsConsulta.materiales.NewmaterialesRow
                            ' Values are placed by position. A field beyond the column count
                            ' throws and is only logged, so extra fields are dropped and missing
                            ' ones stay empty.
                            For Each CellArray In strArrayData(i).Split(separator)
                                Try
                                    dataRow.Item(Posicion) = CellArray
                                Catch ex As Exception
                                    Debug.WriteLine(ex.Message)
                                End Try
                                Posicion += 1
                            Next

                            dsConsulta.materiales.AddmaterialesRow(dataRow)
                    End Select
                Next

                ' The grid style is built only when the service reported at least one row.
                If EstimateRowCount > 0 Then

                    Dim gridStyle As New DataGridTableStyle
                    gridStyle.MappingName = "materiales"

                    Dim strTitutlo As String
                    ' Titles get the same transformation as in case 2 so the style's mapping names
                    ' match the table columns. Only styled columns are shown, so "No." stays in
                    ' the table but is hidden.
                    For x As Integer = 0 To strArrayData(2).Split(separator).Length - 1

                        strTitutlo = strArrayData(2).Split(separator)(x)
                        If strTitutlo <> "No." Then
                            strNombreColumna = strTitutlo.Replace(" ", "").Replace("/", "_").Replace("-", "_")

                            Dim columna1 As New DataGridTextBoxColumn
                            columna1.HeaderText = strNombreColumna
                            columna1.MappingName = strNombreColumna

                            ' The width uses the length of the greatest value in the column,
                            ' compared as text, or the title length if that is longer, times the
                            ' unit. For example, title "Cantidad" (8 characters) with greatest
                            ' value "95" gives 8 × 7 = 56.
                            numUnidadBase = 7
                            If strTitutlo = "Sku2" Then
                                numUnidadBase = 12
                            End If
                            If CInt(dsConsulta.materiales.Compute("max(" & strNombreColumna & ")", "").ToString.Length.ToString) < _
                                CInt(columna1.HeaderText.Length.ToString) Then

                                columna1.Width = CInt(strTitutlo.Length.ToString) * numUnidadBase
                            Else
                                columna1.Width = CInt(dsConsulta.materiales.Compute("max(" & strNombreColumna & ")", "").ToString.Length.ToString) * numUnidadBase
                            End If
                            ' Descripcion is fixed at 72 pixels whatever its content.
                            If strTitutlo = "Descripcion" Then
                                columna1.Width = 72
                            End If
                            gridStyle.GridColumnStyles.Add(columna1)
                        End If
                    Next
                    ' The table style is replaced only when it has at least one column.
                    If gridStyle.GridColumnStyles.Count > 0 Then
                        dtgResultado.TableStyles.Clear()
                        dtgResultado.TableStyles.Add(gridStyle)
                    End If

                    ' With Take 20 and 45 rows, Skip 1 shows "1 al 20 de 45" and Skip 41 shows "41
                    ' al 45 de 45".
                    If Skip = 1 Then
                        LblRange.Text = String.Format("{0} al {1} de {2}", Skip, Math.Min(Take, EstimateRowCount), EstimateRowCount)

                    Else
                        LblRange.Text = String.Format("{0} al {1} de {2}", Skip, Math.Min(Skip + Take - 1, EstimateRowCount), EstimateRowCount)
                    End If

                End If
                ' Skip 21 with 45 rows gives 41 ≤ 45, so Next stays enabled; at Skip 41, 61 > 45
                ' turns it off. The previous-page button is set only by the paging handlers.
                BtnNextRange.Enabled = (Skip + Take) <= EstimateRowCount
                ' Raised whenever the service returned an array, even an empty one.
                RaiseEvent SearchCompleted()
            End If

        Catch ex As Exception
            Cursor.Current = Cursors.Default

            ' Any failure in the service call, parsing or indexing clears the item and fully
            ' reinitializes the control. That replaces the service instance and loses the ordering
            ' before the message is shown.
            ClearItem()
            Initialize()
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    'Limpia las columnas de la grilla
    Private Sub SetGrid()
        ' Columns are removed along with rows because Search creates the columns again from each
        ' response's title row.
        dsConsulta.materiales.Columns.Clear()

        dsConsulta.materiales.Rows.Clear()
    End Sub

    'Consulta el item y los valores que posee.
    Private Sub QueryItem(ByVal Code As String)
        ' Looks up items for the owner by code. None shows a warning, one is taken directly, and
        ' several open a selection dialog. The chosen SKU then goes into the text box and is
        ' passed to Search.
        Try
            Cursor.Current = Cursors.WaitCursor

            Dim items As VmtItemsVo4SDO() = _Definitions.ServiceMobile.VmtItemsVo4GetList(_Definitions.ctx.TmtOwner.OwnId, Code)
            Cursor.Current = Cursors.Default

            ' Clearing happens before the branch, so earlier results are gone even when no item is
            ' found.
            ClearItem()

            Select Case items.Count()
                Case 0
                    SetGrid()
                    MessageBox.Show(My.Resources.MobileLang.TinItemCodeNotFound, My.Resources.MobileLang.AppMsgBoxNotValidAlert, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Exit Sub

                Case 1
                    Item = items(0)

                Case Else
                    Dim columns As String(,) = { _
                     {"MaiSku", My.Resources.MobileLang.InboundOrderFrmSkuLbl, "30"}, _
                     {"MaiDescription", My.Resources.MobileLang.InboundOrderFrmDescriptionLbl, "200"}}
                    Dim selectItemFrm As New SelectItemFrm(My.Resources.MobileLang.SelectItemFrmTitleLbl, My.Resources.MobileLang.SelectItemFrmTextLbl, items.ToArray, columns, "VmtItemsVo4SDO")
                    ' If the dialog gives back Nothing, the method ends without searching.
                    Item = selectItemFrm.ShowDialog
                    If Item Is Nothing Then
                        Exit Sub
                    End If
            End Select

            'Carga El Item Activo 
            txtCodigo.Text = Item.MaiSku
            strId = Item.MaiId

            Search(txtCodigo.Text.Trim)
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Clearing strLpn leaves refresh with nothing to query until a new code is entered. Clear
    ''' empties the rows but keeps the columns.
    ''' </summary>
    Private Sub ClearItem()
        strLpn = String.Empty
        lblCodigo.Text = String.Empty
        txtCodigo.Text = String.Empty

        lblEstado.Text = String.Empty
        lblUbicacion.Text = String.Empty
        _LpnId = Nothing
        _LpnCode = String.Empty

        dsConsulta.materiales.Clear()
    End Sub

    ''' <summary>
    ''' Drops the custom ordering and searches the stored code again. Skip is left unchanged here,
    ''' and btnRestaurar resets it first.
    ''' </summary>
    Private Sub Restaurar()
        Try
            strOrdenamiento = String.Empty
            Search(strLpn)
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub BtnRefresh_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Refresh acts only after a code has been entered.
        If Not String.IsNullOrEmpty(strLpn) Then
            Restaurar()
        End If
    End Sub

    ''' <summary>
    ''' Menu items 0 and 1 (ascending and descending) are disabled for the first grid column and for
    ''' columns already in the ordering. Item 2 (restore) is enabled only while a custom ordering
    ''' exists.
    ''' </summary>
    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As EventArgs)
        If (dtgResultado.CurrentCell.ColumnNumber = 0) Then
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

        numColumna = dtgResultado.CurrentCell.ColumnNumber + 1
        ' strOrdenamiento is split on the column number's digits; more than one piece means they
        ' occur in it, so the column counts as already ordered. For example, column 3 with "3 ASC"
        ' disables both sort items.
        If strOrdenamiento.Split(CStr(numColumna)).Length > 1 Then
            contextMenu1.MenuItems(0).Enabled = False
            contextMenu1.MenuItems(1).Enabled = False
        End If

    End Sub

    Private Sub btnRestaurar_Click(ByVal sender As Object, ByVal e As EventArgs)
        Skip = 1
        Restaurar()
    End Sub
#End Region

#Region "Botones de Paginacion"

    'Deshabilita los botones

    Private Sub BtnPreviousRange_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnPreviousRange.Click
        Try
            ' Moves back one page only if that page would still start at row 1 or later, e.g. from
            ' Skip 21 to Skip 1.
            If (Skip - Take) >= 1 Then
                Skip = Skip - Take
                Search(strLpn)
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

    Private Sub BtnNextRange_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnNextRange.Click
        Try
            ' Moves forward only while the next page's first row is within the total.
            If (Skip + Take) <= EstimateRowCount Then
                Skip = Skip + Take
                Search(strLpn)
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
#End Region

#Region "Ordenamiento Columnas"

    Private Sub btnOrdenAscendente_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            numColumna = dtgResultado.CurrentCell.ColumnNumber + 1
            ' A split length of 1 means the column's digits are not in the ordering yet, so a
            ' clause is added. The current page, Skip, is kept.
            If strOrdenamiento.Split(CStr(numColumna)).Length = 1 Or String.IsNullOrEmpty(strOrdenamiento) Then
                ' The comma is added only after a search that used a custom ordering, so ""
                ' becomes "3 ASC" and then "3 ASC,5 DESC".
                If boolOrdenamiento Then
                    strOrdenamiento = strOrdenamiento & ","
                End If
                strOrdenamiento = strOrdenamiento & numColumna & " ASC"
            End If

            Search(strLpn)
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub btnOrdenDescendente_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            numColumna = dtgResultado.CurrentCell.ColumnNumber + 1

            ' Same check as the ascending handler, but the clause added is descending.
            If strOrdenamiento.Split(CStr(numColumna)).Length = 1 Or String.IsNullOrEmpty(strOrdenamiento) Then
                If boolOrdenamiento Then
                    strOrdenamiento = strOrdenamiento & ","
                End If
                strOrdenamiento = strOrdenamiento & numColumna & " DESC"
            End If
            Search(strLpn)
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Sub
#End Region

#Region "Entrada por Teclado"
    Private Sub txtCodigo_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtCodigo.KeyUp
        Try
            ' Enter stores the code and goes back to the first page. Any custom ordering from
            ' earlier searches still applies.
            If (e.KeyCode = Keys.Enter) Then
                strLpn = String.Empty
                If Not String.IsNullOrEmpty(txtCodigo.Text) Then
                    strLpn = txtCodigo.Text
                    Skip = 1
                    Search(strLpn)
                Else
                    MessageBox.Show("Es necesario ingresar el LPN")
                End If

            End If
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

#End Region

#Region "Valores de la consulta"

    ''' <summary>
    ''' Id from the last parsed header; after ClearItem it is 0.
    ''' </summary>
    Public ReadOnly Property ValueMember() As Long
        Get
            Return _LpnId
        End Get
    End Property

    Public ReadOnly Property DisplayMember() As String
        Get
            Return _LpnCode
        End Get
    End Property

    ''' <summary>
    ''' Focus given to the control is passed on to the code box so typed input goes into it.
    ''' </summary>
    Private Sub Control_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.GotFocus
        txtCodigo.Focus()
    End Sub

#End Region

End Class
