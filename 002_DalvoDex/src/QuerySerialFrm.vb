Imports DalvoDex.BrireRa
''' <summary>
''' Stock by serial number, shown from the queries menu ("Serie"). The proxy declares no operation
''' that looks stock up by serial, so the serial goes as the criteria of the stock finder whose rows
''' carry the Serial column, findTinMaterialByCodeVOCriteria (the one ConsultaMaterialFrm_Mod sends a
''' SKU to), over rack positions and both kinds of dock. The rows holding that serial are listed as
''' CtlQueryLocation lists a location's stock.
''' </summary>
Public Class QuerySerialFrm

    Private DalvodexAMService As DalvodexAMService
    Private dtResultado As New DataTable("materiales")
    ''' <summary>
    ''' Page size; one serial is on few lines, so only the first page is asked for.
    ''' </summary>
    Private Take As Integer = 20

#Region "Constructor"

    Public Sub New()
        InitializeComponent()
        SetResources()
    End Sub

#End Region

#Region "Set Resources"

    Private Sub SetResources()
        Me.Text = My.Resources.MobileLang.AppName
        LblTitle.Text = My.Resources.MobileLang.QueryInventoryBySerialFrmButton
        LblSerial.Text = My.Resources.MobileLang.QueryViewDetailSerialLbl
        MIBackForm.Text = My.Resources.MobileLang.AppBackFormBtn
    End Sub

#End Region

#Region "Metodo Inicializador"

    ''' <summary>
    ''' The form is kept by the queries menu and shown again, so every visit starts empty.
    ''' </summary>
    Public Sub Initialize()
        Me.LblCurrentUser.Text = _Definitions.ctx.TscUser.UsrName
        DalvodexAMService = New DalvodexAMService
        DalvodexAMService.Timeout = _Definitions.WSTimeOutQueries
        dtResultado.Rows.Clear()
        dtResultado.Columns.Clear()
        dtgResultado.DataSource = dtResultado
        LblRange.Text = "0 - 0 de 0"
        TxtSerial.Text = String.Empty
        TxtSerial.Focus()
    End Sub

#End Region

#Region "Consulta"

    ''' <summary>
    ''' Element 0 of the reply is the total row count, element 1 the "|"-separated titles and each later
    ''' element one row. Material, No. and LPI_ID are ids and stay out of the grid.
    ''' </summary>
    Private Sub Search(ByVal Serial As String)
        Try
            Cursor.Current = Cursors.WaitCursor
            Dim arrFiltro As String() = DalvodexAMService.findTinMaterialByCodeVOCriteria(ctx.TmtOwner.OwnId, ctx.TmtDepot.DptId, Serial, "Y", "Y", "Y", "3 ASC", 1, Take)
            dtResultado.Rows.Clear()
            dtResultado.Columns.Clear()
            If arrFiltro Is Nothing OrElse CInt(arrFiltro(0)) = 0 Then
                LblRange.Text = "0 - 0 de 0"
                MessageBox.Show("No se encontro información para el serial ingresado")
                Exit Sub
            End If
            Dim titles As String() = arrFiltro(1).Split("|"c)
            For Each title As String In titles
                dtResultado.Columns.Add(title.Replace(" ", "").Replace("/", "_").Replace("-", "_"), GetType(String))
            Next
            For i As Integer = 2 To arrFiltro.Length - 1
                dtResultado.Rows.Add(arrFiltro(i).Split("|"c))
            Next
            Dim ts As New DataGridTableStyle()
            ts.MappingName = "materiales"
            For Each column As DataColumn In dtResultado.Columns
                If column.ColumnName <> "Material" AndAlso column.ColumnName <> "No." AndAlso column.ColumnName <> "LPI_ID" Then
                    Dim tc As New DataGridTextBoxColumn()
                    tc.HeaderText = column.ColumnName
                    tc.MappingName = column.ColumnName
                    tc.Width = If(column.ColumnName = "Serial", 120, 70)
                    ts.GridColumnStyles.Add(tc)
                End If
            Next
            dtgResultado.TableStyles.Clear()
            dtgResultado.TableStyles.Add(ts)
            LblRange.Text = String.Format("{0} al {1} de {2}", 1, Math.Min(Take, CInt(arrFiltro(0))), arrFiltro(0))
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

#End Region

#Region "Eventos"

    Private Sub TxtSerial_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TxtSerial.KeyUp
        If e.KeyCode = Keys.Enter Then
            If Not String.IsNullOrEmpty(TxtSerial.Text.Trim) Then
                Search(TxtSerial.Text.Trim)
            Else
                MessageBox.Show("Es necesario ingresar el serial")
            End If
        End If
    End Sub

    ''' <summary>
    ''' The form is only hidden, so the queries menu can show it again.
    ''' </summary>
    Private Sub MIBackForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MIBackForm.Click
        _Definitions._QueriesMenuFrm.Show()
        _Definitions._QueriesMenuFrm.BringToFront()
        Me.Hide()
    End Sub

#End Region

End Class
