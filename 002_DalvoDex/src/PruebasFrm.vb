''' <summary>
''' Looks up materials matching the code typed in txtCodigo and shows them in dtgLpnItems. Pressing
''' Enter in the text box runs Search, which asks DalvodexAMService for one page of pipe-delimited
''' rows. The request uses the owner and depot from _Definitions.ctx, the sort in strOrdenamiento,
''' and the Skip/Take window. The reply is read by position: entry 1 is the estimated row count,
''' entry 2 the column names, and every later entry a data row, which together rebuild the
''' materiales table of dsConsulta. A DataGridTableStyle is then laid over that table, with each
''' column's width sized from its header and values.
''' </summary>
Public Class PruebasFrm
    Private DalvodexAMService As New BrireRa.DalvodexAMService()
    Private result As String() = Nothing
    Private EstimateRowCount As Long
    Private Const FetchStart As Integer = 0
    Private Const FetchSize As Integer = 5
    Private CurrentIndex As Integer
    Private Skip As Integer 'Record start No (resultar)
    Private Take As Integer = 20 'Number of rows per page (maxresults/pagesize)
    Private CodeLpn As String
    Private numColumna As Integer = 0
    Private strNombreColumna As String = ""
    Private numUnidadBase As Integer = 7
    Private strUbicacion As String = String.Empty
    Private strMuelleEntrada As String = String.Empty
    Private strMuelleSalida As String = String.Empty
    Private strId As String = String.Empty
    Private strOrdenamiento As String = ""
    Private boolOrdenamiento As Boolean = False

    
    Private Sub PruebasFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            txtCodigo.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub txtLpnCode_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyUp

        Try
            ' Only Enter starts a search; any other key just edits the code text.
            If (e.KeyCode = Keys.Enter) Then
                Search()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub Search()
        Try
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            strUbicacion = "N"
            strMuelleEntrada = "N"
            strMuelleSalida = "N"

            Dim rowLpn As ConsultaDataSet.materialesRow = Nothing
            Dim DataSplit As String = "|"
            Dim cont As Integer = 0
            Dim codigosTinMd As String() = Nothing

            Dim i As Integer

            ' With no sort set, the service is sent "1 DESC" instead, and boolOrdenamiento records
            ' which case was taken. The typed code is trimmed before it is sent.
            If String.IsNullOrEmpty(strOrdenamiento) Then
                boolOrdenamiento = False
                codigosTinMd = DalvodexAMService.findTinLpnByCodeVOCriteria(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, Me.txtCodigo.Text.Trim(), "1 DESC", Skip, Take)
            Else
                boolOrdenamiento = True
                codigosTinMd = DalvodexAMService.findTinLpnByCodeVOCriteria(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, Me.txtCodigo.Text.Trim(), strOrdenamiento, Skip, Take)
            End If


            ' A Nothing reply leaves the table and grid as they were and shows no message.
            If codigosTinMd IsNot Nothing Then
                Me.EstimateRowCount = 0
                If codigosTinMd.Length > 0 Then
                    SetGrid()
                End If

                For i = 0 To codigosTinMd.Length - 1
                    Dim colName As String
                    Dim columnas As String()
                    Dim strData As String
                    Dim values As String()
                    Dim lpnRow As ConsultaDataSet.materialesRow

                    Select Case i
                        Case 0
                            If codigosTinMd(i).Split(DataSplit).Length > 1 Then

                            End If

                        Case 1
                            ' Integer.Parse throws on non-numeric text; the Catch then shows the
                            ' error, and the remaining entries are not loaded.
                            Me.EstimateRowCount = Integer.Parse(codigosTinMd(i))

                        Case 2


                            ' Columns are dropped and re-added as strings on each search, so the
                            ' table takes the shape of this reply's headers. This entry must come
                            ' before the data rows, because rows fill columns by index.
                            columnas = codigosTinMd(i).Split(DataSplit)
                            dsConsulta.materiales.Columns.Clear()
                            For Each colName In columnas
                                ' Spaces are removed and "/" and "-" become "_", so "Fecha
                                ' Ingreso/Lote" becomes "FechaIngreso_Lote". The style loop below
                                ' repeats the same transform so mapping names match.
                                strNombreColumna = colName.Replace(" ", "").Replace("/", "_").Replace("-", "_")
                                dsConsulta.materiales.Columns.Add(strNombreColumna, Type.GetType("System.String"))
                            Next

                        Case Else
                            cont = 0
                            lpnRow = dsConsulta.materiales.NewmaterialesRow
                            values = codigosTinMd(i).Split(DataSplit)
                            For Each strData In values
                                ' Values are placed by position. A row with more values than
                                ' columns throws, and a shorter row leaves its trailing cells
                                ' unset.
                                lpnRow(cont) = strData
                                cont = cont + 1
                            Next

                            dsConsulta.materiales.AddmaterialesRow(lpnRow)

                    End Select
                Next

                ' This count is a field, reset for each search, so an array shorter than two
                ' entries leaves it at zero.
                If Me.EstimateRowCount > 0 Then

                    Dim tblStyle As New DataGridTableStyle
                    tblStyle.MappingName = "materiales"

                    ' The header entry is split again here, so each style matches its table column
                    ' by sanitized name and Columns(y) by position.
                    For y As Integer = 0 To codigosTinMd(2).Split(DataSplit).Length - 1

                        Dim nextColStr As String = codigosTinMd(2).Split(DataSplit)(y)
                        strNombreColumna = nextColStr.Replace(" ", "").Replace("/", "_").Replace("-", "_")

                        Dim col As New DataGridTextBoxColumn
                        col.HeaderText = strNombreColumna

                        col.MappingName = strNombreColumna

                        If nextColStr <> "No." Then
                            numUnidadBase = 7

                            ' A width is a character count times this unit: 7 by default, or 12
                            ' for "Sku2".
                            If nextColStr = "Sku2" Then
                                numUnidadBase = 12
                            End If

                            ' The longer of the two lengths wins. Header "Lote" (4) against a max
                            ' value "A12345" (6) gives 6 * 7 = 42, while a max value of "A1" gives
                            ' 4 * 7 = 28. On an empty table Compute yields DBNull, whose text is
                            ' empty, so the header length is used.
                            If dsConsulta.materiales.Compute("max(" + strNombreColumna + ")", "").ToString.Length < col.HeaderText.Length Then
                                col.Width = nextColStr.Length.ToString * numUnidadBase
                            Else
                                col.Width = dsConsulta.materiales.Compute("max(" + strNombreColumna + ")", "").ToString.Length.ToString * numUnidadBase
                            End If
                        Else
                            ' The "No." column always gets a fixed width of 30.
                            col.Width = 30
                        End If

                        ' The column's MaxLength takes the same number as the width, and it is set
                        ' after the rows are already loaded.
                        dsConsulta.materiales.Columns(y).MaxLength = col.Width

                        tblStyle.GridColumnStyles.Add(col)

                    Next

                    ' Existing styles are replaced only when at least one column style was built.
                    If tblStyle.GridColumnStyles.Count > 0 Then
                        dtgLpnItems.TableStyles.Clear()
                        dtgLpnItems.TableStyles.Add(tblStyle)
                    End If
                Else
                    ' This shows whenever the count entry is zero or missing, even if data rows
                    ' were loaded.
                    MessageBox.Show("No se encontro información para el item seleccionado")
                End If
            End If

        Catch ex As Exception
            ' Resetting the cursor here, and again in Finally, means the wait cursor is gone while
            ' the error box is open.
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        End Try

    End Sub

#Region "Custom Functions"

    Private Sub SetGrid()
        ' Only rows are cleared here; columns are replaced when the names entry is read.
        dsConsulta.materiales.Rows.Clear()
    End Sub

#End Region

End Class
