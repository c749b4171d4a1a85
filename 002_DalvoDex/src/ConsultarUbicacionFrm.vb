' Queries the inventory held at a chosen location and shows it in a grid that can be paged and
' sorted. The location dialog supplies a reference and type, which Search sends to the service
' together with owner, depot, sort text, Skip and Take. The service returns a string array:
' element 0 is the total row count, element 1 a pipe-separated header, and the rest are
' pipe-separated data rows. From these, Search rebuilds the materiales table and its grid column
' styles. The paging buttons move Skip by Take, and the sort handlers append keys to the sort text
' before Search runs again.
Imports DalvoDex.BrireRa

Public Class ConsultarUbicacionFrm

#Region "DECLARATIONS"

    ''' <summary>
    ''' Holds what the location dialog last returned, and is exposed through ValueMember.
    ''' </summary>
    Private _Location As VlyLocationsVo1SDO
    Private DalvodexAMService As BrireRa.DalvodexAMService
    Private Item As VmtItemsVo4SDO
    ''' <summary>
    ''' Skip is the 1-based position of the first row on the current page; Load, a new location pick
    ''' and the restore button set it to 1.
    ''' </summary>
    Private Skip As Integer
    Private Take As Integer = 20
    ''' <summary>
    ''' Total row count taken from element 0 of the last result; the next-page checks compare
    ''' against it.
    ''' </summary>
    Private EstimateRowCount As Long
    Private strUbicacion As String = String.Empty
    Private strMuelleEntrada As String = String.Empty
    Private strMuelleSalida As String = String.Empty
    Private strId As String = String.Empty
    ''' <summary>
    ''' Sort text sent to the service as comma-separated "column ASC" or "column DESC" keys, by grid
    ''' column number; when empty, Search sends "1 DESC" instead.
    ''' </summary>
    Private strOrdenamiento As String = ""
    ''' <summary>
    ''' True when the last Search used a custom sort; the sort handlers use it to decide whether a
    ''' comma must come before the new key.
    ''' </summary>
    Private boolOrdenamiento As Boolean = False
    Private numColumna As Integer = 0
    Private strLoactionType As String = String.Empty
    ''' <summary>
    ''' Location reference and type (line above) come from the picked location and are passed
    ''' unchanged to the service.
    ''' </summary>
    Private lnLocationId As Long = 0
    Private strNombreColumna As String = ""
    ''' <summary>
    ''' Pixels per character when sizing grid columns: 7 by default, and 12 for the Sku2 column.
    ''' </summary>
    Private numUnidadBase As Integer = 7

#End Region

#Region "INITIALIZE"

    Public Sub New()
        MyBase.new
        InitializeComponent
        ' Runs after InitializeComponent because it writes to controls that InitializeComponent
        ' creates.
        SetResources
    End Sub

   Private Sub ConsultarUbicacionFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            'se inicializan los valores del grid ya que en el designer no se guardan 
            'debido al a ruptura de las comillas del codigo cuando se marcan los propieties de los objetos
            bsResultado.DataSource = dsConsulta
            dtgResultado.DataSource = dsConsulta.materiales

            DalvodexAMService = New DalvoDex.BrireRa.DalvodexAMService()
            ' Both paging buttons start disabled; only Search and the paging handlers turn them
            ' on.
            Skip = 1
            EstimateRowCount = 0
            BtnPreviousRange.Enabled = False
            BtnNextRange.Enabled = False
      Catch ex As Exception
            MsgBox(ex.Message())
        End Try
    End Sub

#End Region

#Region "SET RESOURCES"

    Private Sub SetResources()
        Me.Text = My.Resources.MobileLang.AppName
        LblTitle.Text = My.Resources.MobileLang.QueryLocationFrmTitleLbl
        MIBackForm.Text = My.Resources.MobileLang.AppBackFormBtn
    End Sub

    ''' <summary>
    ''' Resets the screen to an empty state and clears the table through SetGrid. The chosen
    ''' location and Skip are kept, but the next location pick sets Skip back to 1.
    ''' </summary>
    Public Sub Initialize()
        LblCurrentUser.Text = _Definitions.ctx.TscUser.UsrName
        ApplyRole
        SetGrid
        txtCodigo.Text = String.Empty
        lblEstado.Text = String.Empty

        LblRange.Text = "0 - 0 de 0"

        strOrdenamiento = ""
        lblOrdenamiento.Text = "Por Defecto"
        txtCodigo.Focus()
    End Sub

    Public Sub ApplyRole()
    End Sub
#End Region

#Region "GUI CONTROLS AND EVENT HANDLERS"

    ''' <summary>
    ''' Shows the queries menu before hiding this form, so the form instance stays alive for reuse.
    ''' </summary>
    Private Sub BackForm_Action()
        _Definitions._QueriesMenuFrm.Show()
        _Definitions._QueriesMenuFrm.BringToFront()
        Me.Hide()
    End Sub

#Region " LNG "

    ''' <summary>
    ''' Calls the service for one page, then rebuilds the table columns from the header row, fills
    ''' rows positionally, sizes grid columns and updates the range label and next button.
    ''' </summary>
    Private Sub Search()
        Try
            Cursor.Current = Cursors.WaitCursor

            strUbicacion = "N"
            strMuelleEntrada = "N"
            strMuelleSalida = "N"
            Dim dtrow As ConsultaDataSet.materialesRow = Nothing
            Dim delimiterrow As String = "|"
            Dim numColumn As Integer = 0
            Dim countResult() As String = Nothing
            Dim NombreColumnas() As String = Nothing

            Dim nombreColumna As String
            Dim Valorcolumna As String

            ' With no custom sort, the service gets the default key "1 DESC" and the label reads
            ' "Por Defecto".
            If String.IsNullOrEmpty(strOrdenamiento) Then
                boolOrdenamiento = False
                lblOrdenamiento.Text = "Por Defecto"
                countResult = DalvodexAMService.findTinInventoryByLocationCodeVOCriteria(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, strLoactionType, lnLocationId, "1 DESC", Skip, Take)
            Else
                boolOrdenamiento = True
                lblOrdenamiento.Text = strOrdenamiento
                countResult = DalvodexAMService.findTinInventoryByLocationCodeVOCriteria(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, strLoactionType, lnLocationId, strOrdenamiento, Skip, Take)
            End If

            ' Rows are cleared before the result is checked, so an empty or failed result never
            ' leaves the previous page on screen.
            dsConsulta.materiales.Clear()

            If countResult IsNot Nothing Then
                ' A result whose count is zero or less goes to the else branch, which resets the
                ' counters and shows the not-found message.
                If CDbl(countResult(0)) > 0 Then

                    If countResult.Length > 0 Then
                        ' Columns are dropped as well as rows because each result's header decides
                        ' the column set.
                        SetGrid()
                    End If

                    'Recorrer el arreglo con objetos que trajo mi consulta
                    For j As Integer = 0 To countResult.Length - 1
                        If j = 0 Then
                            EstimateRowCount = Integer.Parse(countResult(j))
                        Else
                            If j = 1 Then

                                NombreColumnas = Nothing
                                ' Header names are cleaned before use, e.g. "Unit / Box-Qty"
                                ' becomes "Unit_Box_Qty", so they work as column names and in the
                                ' Compute expressions below.
                                NombrEcolumnas = countResult(j).Split(delimiterrow)

                                For Each nombreColumna In NombreColumnas
                                    strNombreColumna = nombreColumna.Replace(" ", "").Replace("/", "_").Replace("-", "_")
                                    dsConsulta.materiales.Columns.Add(strNombreColumna, System.Type.GetType("System.String"))
                                Next
                            Else
                                numColumn = 0
                                ' Values are placed by position, so field n of a data row goes
                                ' into header column n.
                                dtrow = dsConsulta.materiales.NewmaterialesRow()

                                For Each strVal As String In countResult(j).Split(delimiterrow)
                                    Valorcolumna = (strVal)
                                    dtrow(numColumn) = Valorcolumna
                                    numColumn = numColumn + 1
                                Next

                                dsConsulta.materiales.AddmaterialesRow(dtrow)
                            End If
                        End If
                    Next


                    Dim style As New DataGridTableStyle()
                    ' The mapping name must equal the table name, or the grid ignores this style.
                    style.MappingName = "materiales"


                    ' The header is split again here so that each grid column maps to the cleaned
                    ' name used for the table column.
                    For i As Integer = 0 To countResult(1).Split(delimiterrow).Length - 1
                        Dim cellText As String = countResult(1).Split(delimiterrow)(i)

                        strNombreColumna = cellText.Replace(" ", "").Replace("/", "_").Replace("-", "_")

                        Dim ColumnaGrid As New DataGridTextBoxColumn()
                        ColumnaGrid.HeaderText = strNombreColumna
                        ColumnaGrid.MappingName = strNombreColumna


                        'Establecimiento de tamaño de las columnas
                        If cellText <> "No." Then
                            numUnidadBase = 7
                            If cellText = "Sku2" Then
                                numUnidadBase = 12
                            End If

                            ' Compute returns the largest value in the column. Because columns are
                            ' strings, this is the value that sorts last, not always the longest
                            ' one.
                            Dim nMaxGrid As Integer = dsConsulta.materiales.Compute("max(" + strNombreColumna + ")", "").ToString.Length
                            ' Width is characters times the unit. For example, with Sku2 (unit 12)
                            ' and a largest value of "ABC123456", 9 is not below the header's 4,
                            ' so the width is 9*12=108.
                            If CInt(nMaxGrid.ToString) < CInt(ColumnaGrid.HeaderText.Length.ToString) Then
                                ColumnaGrid.Width = (CInt(cellText.Length.ToString)) * numUnidadBase
                            Else
                                ColumnaGrid.Width = (CInt(dsConsulta.materiales.Compute("max(" + strNombreColumna + ")", "").ToString.Length.ToString)) * numUnidadBase
                            End If

                        Else
                            ' The "No." column gets a fixed 30 pixels.
                            ColumnaGrid.Width = 30
                        End If

                        ' Table column i lines up with header field i, so it gets the same width
                        ' number.
                        dsConsulta.materiales.Columns(i).MaxLength = ColumnaGrid.Width

                        style.GridColumnStyles.Add(ColumnaGrid)
                    Next


                    ' The old style is replaced only when the header produced at least one column.
                    If style.GridColumnStyles.Count > 0 Then
                        dtgResultado.TableStyles.Clear()
                        dtgResultado.TableStyles.Add(style)
                    End If

                    ' Label example: Skip 21, Take 20, total 45 gives "21 al 40 de 45", and Skip
                    ' 41 gives "41 al 45 de 45".
                    If EstimateRowCount > 0 Then
                        If Skip = 1 Then
                            LblRange.Text = String.Format("{0} al {1} de {2}", Skip, Math.Min(Take, EstimateRowCount), EstimateRowCount)
                        Else
                            LblRange.Text = String.Format("{0} al {1} de {2}", Skip, Math.Min(Skip + Take - 1, EstimateRowCount), EstimateRowCount)
                        End If
                    Else
                        MessageBox.Show("No se encontro información para el item seleccionado")
                    End If

                Else
                    EstimateRowCount = 0
                    LblRange.Text = "0 - 0 de 0"
                    MessageBox.Show("No se encontro información para el item seleccionado")
                End If

                ' Next is enabled only while another page start lies within the total; with Skip
                ' 41 and a total of 45, 61 > 45 turns it off. Search does not update the previous
                ' button.
                BtnNextRange.Enabled = (Skip + Take <= EstimateRowCount)
            End If

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub SetGrid()
        dsConsulta.materiales.Columns.Clear()
        dsConsulta.materiales.Rows.Clear()
    End Sub

    Private Sub ClearItem()
        txtCodigo.Text = String.Empty
        lblEstado.Text = String.Empty
    End Sub

    ''' <summary>
    ''' Drops the custom sort and searches again on the current page; Search reports its own errors.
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
        ' Refresh runs only once a location code is shown.
        If Not String.IsNullOrEmpty(txtCodigo.Text) Then
            Restaurar()
        End If
    End Sub

    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles contextMenu1.Popup
        ' Column 0 cannot be picked as a sort key, so menu items 0 and 1 are disabled for it. Item
        ' 2 is enabled only while a custom sort exists.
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

        ' When this column's number is already a key in the sort text, both sort items are
        ' turned off.
        numColumna = dtgResultado.CurrentCell.ColumnNumber

        If Util.ColumnaOrdenada(strOrdenamiento, numColumna) Then
            contextMenu1.MenuItems(0).Enabled = False
            contextMenu1.MenuItems(1).Enabled = False
        End If

    End Sub

    Private Sub btnRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestaurar.Click
        ' Restoring also goes back to the first page.
        Skip = 1
        Restaurar()
    End Sub

#End Region

#End Region

#Region "RANGE HANDLING"

    Private Sub BtnPreviousRange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreviousRange.Click
        Try

            ' Moves back only if a full page fits before the current one; e.g. Skip 21 becomes 1,
            ' and then Previous turns off because 1-20 < 1.
            If Skip - Take >= 1 Then
                Skip = Skip - Take

                Search()
            End If

            BtnPreviousRange.Enabled = (Skip - Take >= 1)
            BtnNextRange.Enabled = (Skip + Take <= EstimateRowCount)
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub BtnNextRange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNextRange.Click
        Try

            ' Moves forward only if the next page start is within the total; e.g. Skip 1, total 45
            ' gives 21, and Next stays on because 41 <= 45.
            If Skip + Take <= EstimateRowCount Then
                Skip = Skip + Take

                Search()
            End If

            BtnPreviousRange.Enabled = (Skip - Take >= 1)
            BtnNextRange.Enabled = (Skip + Take <= EstimateRowCount)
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

            ' A column already in the sort text is not added again, but Search still runs. Skip is
            ' not reset, so the same page is fetched in the new order.
            If Not Util.ColumnaOrdenada(strOrdenamiento, numColumna) Then

                If boolOrdenamiento = True Then
                    ' Adding to "2 ASC" from column 3 gives "2 ASC,3 ASC".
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

            ' Mirrors the ascending handler; e.g. "2 ASC" plus column 3 gives "2 ASC,3 DESC".
            If Not Util.ColumnaOrdenada(strOrdenamiento, numColumna) Then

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

    Private Sub MIBackForm_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MIBackForm.Click
        ' The screen is reset before returning, so reopening the form shows no stale results.
        Initialize

        BackForm_Action()
    End Sub

    Private Sub btnBuscarUbicacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarUbicacion.Click
        Try

            Dim Location As VlyLocationsVo1SDO
            Dim InputBox As New InputBoxLocationFrm(My.Resources.MobileLang.AppInputTextLocationConfirmLbl, True, True, True)

            ' Whatever the dialog returns is stored first, so ValueMember reflects it even when no
            ' search follows.
            _Location = InputBox.ShowDialog()

            If _Location IsNot Nothing Then
                ' Only a location value starts a new search, and it always begins from page 1.
                If TypeOf _Location Is VlyLocationsVo1SDO Then
                    Skip = 1
                    Location = DirectCast(_Location, VlyLocationsVo1SDO)
                    lnLocationId = Location.LocReference
                    strLoactionType = Location.LocType
                    txtCodigo.Text = Location.LocCode
                    Search()
                End If
            End If

        Catch ex As Exception
            ' Errors here are shown with the localized error title and an exclamation icon.
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

#End Region

#Region " OBJECT PROPERTIES "

    ''' <summary>
    ''' Returns the last value from the location dialog, or Nothing before any pick.
    ''' </summary>
    Public ReadOnly Property ValueMember() As VlyLocationsVo1SDO
        Get
            Return _Location
        End Get
    End Property

#End Region

End Class
