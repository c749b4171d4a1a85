' Shows, page by page, the inventory stored at a location the user picks, in a grid whose columns
' come from the service reply. A location chosen in the location input dialog sets the id and type
' that Search sends to the service, together with the current sort clause, start row and page
' size. Search rebuilds the table columns, rows and grid column style from the returned string
' array and updates the range label. Skip, Take and EstimateRowCount are shared by Search and the
' paging buttons, while strOrdenamiento is built up by the sort buttons and cleared by Restaurar.
' Initialize must run before any search, since it binds the grid and creates the service.
Imports DalvoDex.BrireRa
Public Class CtlQueryLocation
#Region "Variables"
    ''' <summary>
    ''' Last location returned by the picker dialog, also exposed through ValueMember and
    ''' DisplayMember.
    ''' </summary>
    Private _Location As VlyLocationsVo1SDO
    Private DalvodexAMService As DalvodexAMService
    Private Item As VmtItemsVo4SDO
    ''' <summary>
    ''' 1-based index of the first row of the current page, sent to the service and shown as the
    ''' start of the range label.
    ''' </summary>
    Private Skip As Integer
    ''' <summary>
    ''' Page size; the paging buttons move Skip by this amount.
    ''' </summary>
    Private Take As Integer = 20
    ''' <summary>
    ''' Total row count reported in the first element of the service reply; it bounds the Next
    ''' button.
    ''' </summary>
    Private EstimateRowCount As Long
    Private strUbicacion As String = String.Empty
    Private strMuelleEntrada As String = String.Empty
    Private strMuelleSalida As String = String.Empty
    Private strId As String = String.Empty
    ''' <summary>
    ''' Sort clause of comma-separated "column ASC" or "column DESC" entries; when empty, the
    ''' default "1 DESC" order is requested.
    ''' </summary>
    Private strOrdenamiento As String = ""
    ''' <summary>
    ''' True when the last Search ran with a custom sort, so the sort buttons know to add a comma
    ''' before the next entry.
    ''' </summary>
    Private boolOrdenamiento As Boolean = False
    Private numColumna As Integer = 0
    Private strLoactionType As String = String.Empty
    Private lnLocationId As Long = 0
    Private strNombreColumna As String = ""
    ''' <summary>
    ''' Width in pixels per character used to size grid columns; Search switches it to 12 for the
    ''' Sku2 column.
    ''' </summary>
    Private numUnidadBase As Integer = 7
    Public Event SearchCompleted()
#End Region
#Region "Constructor"
    Public Sub New()
        Me.InitializeComponent()
        Me.SetResources()
    End Sub
#End Region
#Region "Metodos"
    Private Sub SetResources()

    End Sub
    ''' <summary>
    ''' Binds the grid to the dataset, creates the service and resets paging, sort and the range
    ''' label; Search depends on the service created here.
    ''' </summary>
    Public Sub Initialize()
        Me.bsResultado.DataSource = dsConsulta
        Me.dtgResultado.DataSource = dsConsulta.materiales
        Me.DalvodexAMService = New DalvodexAMService
        Me.Skip = 1
        Me.EstimateRowCount = 0
        Me.BtnPreviousRange.Enabled = False
        Me.BtnNextRange.Enabled = False
        Me.SetGrid()
        Me.txtCodigo.Text = String.Empty
        Me.LblRange.Text = "0 - 0 de 0"
        strOrdenamiento = ""
        Me.lblOrdenamiento.Text = "Por Defecto"
        Me.txtCodigo.Focus()
    End Sub
    Private Sub BackForm_Action()
        _Definitions._QueriesMenuFrm.Show()
        _Definitions._QueriesMenuFrm.BringToFront()
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Fetches one page and rebuilds the grid from a string array: element 0 is the total count,
    ''' element 1 holds the header names joined by "|", and each later element holds one row's
    ''' values joined by "|" in header order.
    ''' </summary>
    Private Sub Search()
        Try
            Cursor.Current = Cursors.WaitCursor
            strUbicacion = "N"
            strMuelleEntrada = "N"
            strMuelleSalida = "N"
            Dim drRow As ConsultaDataSet.materialesRow = Nothing
            Dim strItem As String = "|"
            Dim intCount As Integer = 0
            Dim arrFiltro As String() = Nothing
            If String.IsNullOrEmpty(strOrdenamiento) Then
                boolOrdenamiento = False
                Me.lblOrdenamiento.Text = "Por Defecto"
                arrFiltro = DalvodexAMService.findTinInventoryByLocationCodeVOCriteria(ctx.TmtOwner.OwnId, ctx.TmtDepot.DptId, strLoactionType, lnLocationId, "1 DESC", Skip, Take)
            Else
                boolOrdenamiento = True
                Me.lblOrdenamiento.Text = strOrdenamiento
                arrFiltro = DalvodexAMService.findTinInventoryByLocationCodeVOCriteria(ctx.TmtOwner.OwnId, ctx.TmtDepot.DptId, strLoactionType, lnLocationId, strOrdenamiento, Skip, Take)
            End If
            ' Only rows are cleared here; columns from the previous reply stay until SetGrid runs
            ' for a reply with a positive count.
            dsConsulta.materiales.Clear()
            If arrFiltro IsNot Nothing Then
                If CDbl(arrFiltro(0)) > 0 Then
                    If arrFiltro.Length > 0 Then
                        Me.SetGrid()
                    End If

                    For intCont As Integer = 0 To arrFiltro.Length - 1
                        Select Case intCont
                            Case 0
                                Me.EstimateRowCount = Int32.Parse(arrFiltro(intCont))
                                Continue For
                            Case 1
                                For Each strHead As String In arrFiltro(intCont).Split(CChar(strItem))

                                    ' Header text becomes a column name by dropping spaces and
                                    ' mapping "/" and "-" to "_", so "Fecha/Hora" becomes
                                    ' "Fecha_Hora"; the same rule is repeated below so the grid
                                    ' style maps onto these columns.
                                    strNombreColumna = strHead.Replace(" ", "").Replace("/", "_").Replace("-", "_")
                                    dsConsulta.materiales.Columns.Add(strNombreColumna, Type.GetType("System.String"))
                                Next
                                Continue For

                        End Select
                        intCount = 0
                        drRow = dsConsulta.materiales.NewmaterialesRow

                        For Each strItemGet As String In arrFiltro(intCont).Split(CChar(strItem))
                            ' Values are assigned by position, so each row must carry its values
                            ' in the same order as the header line.
                            drRow(intCount) = strItemGet

                            intCount += 1
                        Next
                        dsConsulta.materiales.AddmaterialesRow(drRow)
                    Next
                    Dim ts As New DataGridTableStyle()
                    ts.MappingName = "materiales"
                    For intCont As Integer = 0 To arrFiltro(1).Split(CChar(strItem)).Length - 1


                        Dim strColumna As String = arrFiltro(1).Split(CChar(strItem))(intCont).ToString
                        strNombreColumna = strColumna.Replace(" ", "").Replace("/", "_").Replace("-", "_")

                        Dim tc As New DataGridTextBoxColumn()

                        tc.HeaderText = strNombreColumna
                        tc.MappingName = strNombreColumna
                        ''Ponemos la unidad base para el tamanio de la columna Cambiar
                        If strColumna <> "No." Then
                            numUnidadBase = 7
                            If strColumna = "Sku2" Then numUnidadBase = 12
                            ' Compute returns the greatest value of the string column by
                            ' comparison, and the length of that text is taken, which need not be
                            ' the longest value. The width is the header length or that length,
                            ' whichever is larger, times the unit: a 3-character header over a
                            ' 10-character maximum at unit 7 gives 70.
                            Dim intMaxLengthData As Integer = dsConsulta.materiales.Compute("max(" & strNombreColumna & ")", "").ToString.Length.ToString
                            Dim head As Integer = CInt(tc.HeaderText.Length.ToString)

                            If intMaxLengthData < head Then
                                tc.Width = CInt(strColumna.Length.ToString) * Me.numUnidadBase
                            Else
                                tc.Width = CInt(dsConsulta.materiales.Compute("max(" & strNombreColumna & ")", "").ToString.Length.ToString) * Me.numUnidadBase
                            End If

                        Else
                            ' The "No." column gets a fixed width of 30.
                            tc.Width = 30
                        End If


                        ''fin

                        Me.dsConsulta.materiales.Columns(intCont).MaxLength = tc.Width
                        ts.GridColumnStyles.Add(tc)
                    Next
                    If ts.GridColumnStyles.Count > 0 Then

                        ' The new style replaces any previous one so the grid shows only the
                        ' columns of this reply.
                        Me.dtgResultado.TableStyles.Clear()
                        Me.dtgResultado.TableStyles.Add(ts)

                    End If

                    ' Range label example: Skip 21, Take 20 and 45 rows give "21 al 40 de 45"; on
                    ' the first page the end is the smaller of Take and the total, e.g. "1 al 20
                    ' de 45".
                    If Me.EstimateRowCount > 0 Then
                        If Me.Skip = 1 Then
                            Me.LblRange.Text = String.Format("{0} al {1} de {2}", Me.Skip, Math.Min(Me.Take, Me.EstimateRowCount), Me.EstimateRowCount)
                        Else
                            Me.LblRange.Text = String.Format("{0} al {1} de {2}", Me.Skip, Math.Min(Me.Skip + Me.Take - 1, Me.EstimateRowCount), Me.EstimateRowCount)
                        End If
                    Else
                        Me.EstimateRowCount = 0
                        Me.LblRange.Text = "0 - 0 de 0"
                    End If
                Else
                End If
                ' Next stays enabled while another page starts within the total: Skip 21 with 45
                ' rows gives 41 <= 45, while Skip 41 gives 61 > 45, so it is disabled.
                Me.BtnNextRange.Enabled = Me.Skip + Me.Take <= Me.EstimateRowCount
                ' Raised whenever the service returned an array, even if its count was zero.
                RaiseEvent SearchCompleted()
            End If
        Catch ex As Exception

            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Drops both columns and rows because each reply defines its own column set.
    ''' </summary>
    Private Sub SetGrid()
        Me.dsConsulta.materiales.Columns.Clear()
        Me.dsConsulta.materiales.Rows.Clear()
    End Sub
    Private Sub ClearItem()
        Me.txtCodigo.Text = String.Empty

    End Sub
    ''' <summary>
    ''' Clears the sort so Search requests the default order; callers set Skip first.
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
#End Region
#Region "Eventos"
    ''' <summary>
    ''' Items 0 and 1 are disabled for column 0 and for a column already in the sort, and item 2 is
    ''' enabled only while a custom sort exists. The current column is remembered in numColumna.
    ''' </summary>
    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles contextMenu1.Popup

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
        If Util.ColumnaOrdenada(strOrdenamiento, numColumna) Then
            contextMenu1.MenuItems(0).Enabled = False
            contextMenu1.MenuItems(1).Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Returns to the first page before clearing the sort.
    ''' </summary>
    Private Sub btnRestaurar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRestaurar.Click
        Me.Skip = 1
        Me.Restaurar()
    End Sub
    Private Sub BtnPreviousRange_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPreviousRange.Click
        Try
            ' Moves back one page only if the start stays at 1 or more, e.g. Skip 21 becomes 1;
            ' both buttons are then recomputed from the new Skip.
            If Me.Skip - Me.Take >= 1 Then
                Me.Skip -= Me.Take
                Me.Search()
            End If
            Me.BtnPreviousRange.Enabled = Me.Skip - Me.Take >= 1
            Me.BtnNextRange.Enabled = Me.Skip + Me.Take <= Me.EstimateRowCount
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub
    Private Sub BtnNextRange_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnNextRange.Click
        Try
            ' Moves forward only when the next page starts within the total count.
            If Me.Skip + Me.Take <= Me.EstimateRowCount Then
                Me.Skip += Me.Take
                Me.Search()
            End If
            Me.BtnPreviousRange.Enabled = Me.Skip - Me.Take >= 1
            Me.BtnNextRange.Enabled = Me.Skip + Me.Take <= Me.EstimateRowCount
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub
    Private Sub btnOrdenAscendente_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOrdenAscendente.Click
        Try
            numColumna = dtgResultado.CurrentCell.ColumnNumber
            ' A column counts as already sorted when its number is a key in strOrdenamiento. In
            ' that case nothing is appended and the search just reruns.
            If Not Util.ColumnaOrdenada(strOrdenamiento, numColumna) Then
                ' A comma separates entries only after a search already used a custom sort, so
                ' sorting column 3 and then column 5 gives "3 ASC,5 DESC".
                If boolOrdenamiento Then
                    strOrdenamiento += ","
                End If
                strOrdenamiento += numColumna & " ASC"
            End If

            Me.Search()
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub
    Private Sub btnOrdenDescendente_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOrdenDescendente.Click
        Try
            numColumna = dtgResultado.CurrentCell.ColumnNumber
            ' Same rule as the ascending handler, appending DESC instead; Skip is left unchanged,
            ' so the current page is re-read in the new order.
            If Not Util.ColumnaOrdenada(strOrdenamiento, numColumna) Then
                If boolOrdenamiento Then
                    strOrdenamiento += ","
                End If
                strOrdenamiento += numColumna & " DESC"
            End If
            Me.Search()
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub
#End Region
    ''' <summary>
    ''' Opens the location input dialog, whose ShowDialog returns the chosen location or Nothing. A
    ''' location of the expected type resets paging to the first page, stores its reference as the
    ''' location id along with its type, shows its code and searches.
    ''' </summary>
    Private Sub btnBuscarUbicacion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscarUbicacion.Click
        Try
            Dim inputCategoryLevel1FRM As New InputBoxLocationFrm(My.Resources.MobileLang.AppInputTextLocationConfirmLbl, True, True, True)
            _Location = inputCategoryLevel1FRM.ShowDialog
            inputCategoryLevel1FRM.Dispose()
            If Not _Location Is Nothing Then
                If TypeOf _Location Is DalvoDex.BrireRa.VlyLocationsVo1SDO Then

                    Me.Skip = 1
                    With _Location
                        lnLocationId = CLng(.LocReference)
                        strLoactionType = .LocType
                        Me.txtCodigo.Text = .LocCode
                    End With
                    Search()
                End If
            End If
        Catch ex As Exception
            ' Errors here, including a LocReference that cannot convert to Long, are shown with
            ' the localized error title.
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    Public ReadOnly Property ValueMember() As DalvoDex.BrireRa.VlyLocationsVo1SDO
        Get
            Return _Location
        End Get
    End Property

    ''' <summary>
    ''' Reads the code of the stored location, so a location must have been picked first.
    ''' </summary>
    Public ReadOnly Property DisplayMember() As String
        Get
            Return _Location.LocCode
        End Get
    End Property

    ''' <summary>
    ''' Forwards focus to the code box so typing goes there whenever the control is focused.
    ''' </summary>
    Private Sub Control_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles Me.GotFocus
        txtCodigo.Focus()
    End Sub
End Class
