''' <summary>
''' Lists the inventory counts of one task, optionally limited to a location, and lets the user
''' filter them by text or delete one. Initialize must run before anything else, since it stores the
''' task and location that every query reads. Each query calls the mobile service and binds the
''' returned array to the grid with fixed column styles. A deletion calls the service, reloads the
''' unfiltered list and records that data changed. On leaving, that flag decides whether the caller
''' gets OK or Cancel.
''' </summary>
Public Class InventoryTaskDetailFrm


    Private Task As BrireRa.VmtTasksVo1SDO
    Private LocationId As Nullable(Of Decimal)
    ''' <summary>
    ''' Starts False in Initialize and becomes True only after a successful delete call;
    ''' BackForm_Action reads it.
    ''' </summary>
    Private HasChanges As Boolean

#Region "Constructor"
    Public Sub New()
        InitializeComponent()
        SetResources()
    End Sub

    ''' <summary>
    ''' The empty override skips the base class background painting.
    ''' </summary>
    Protected Overrides Sub OnPaintBackground(ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

#End Region

#Region "Funciones"

    Private Sub SetResources()
        Me.Text = My.Resources.MobileLang.AppName
        LblTitle.Text = My.Resources.MobileLang.InventoryFrmTitleLbl
        LblFind.Text = My.Resources.MobileLang.AppSearchLbl
    End Sub

    Public Sub Initialize(ByVal Task As BrireRa.VmtTasksVo1SDO, _
                          ByVal LocationId As Nullable(Of Decimal))


        Try
            LblCurrentUser.Text = _Definitions.ctx.TscUser.UsrName
            HasChanges = False
            ' Stored for later queries, which send Task.TskRefId rather than the TskId shown in
            ' the title.
            Me.Task = Task
            Me.LocationId = LocationId

            LblTitle.Text = My.Resources.MobileLang.InventoryFrmTitleLbl & " [" & Task.TskId & "]"
            ClearForm()
            ' An empty criteria string asks the service for the task's counts with no text filter.
            QueryTaskCounts(String.Empty, LocationId)
            TxtFindCriteria.Focus()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub BackForm_Action()
        ' OK tells the caller that at least one count was deleted while the form was open, so it
        ' can refresh its own data.
        If HasChanges Then
            DialogResult = Windows.Forms.DialogResult.OK
        Else
            DialogResult = Windows.Forms.DialogResult.Cancel
        End If

        Me.Close()
    End Sub
    Private Sub MitBackForm_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MitBackForm.Click

        Try
            BackForm_Action()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub ClearForm()

        TxtFindCriteria.Text = String.Empty
        TxtFindCriteria.Focus()
    End Sub

    Private Sub TxtFindCriteria_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtFindCriteria.KeyUp
        If e.KeyCode = Keys.Enter Then

            ' Trimming means a box holding only spaces queries the same as an empty one.
            QueryTaskCounts(TxtFindCriteria.Text.Trim(), LocationId)

        End If

    End Sub

    Private Sub QueryTaskCounts(ByVal Criteria As String, ByVal LocationId As Nullable(Of Decimal))


        Try

            Cursor.Current = Cursors.WaitCursor

            Dim customStyles(,) As String

            Dim TasksInfo As BrireRa.VinInventoryCountsVo2SDO()

            ' LocationId may be Nothing and is passed through unchanged, so any meaning of a
            ' missing location is up to the service.
            TasksInfo = _Definitions.ServiceMobile.VinInventoryTaskCountsByText(Task.TskRefId, LocationId, Criteria)

            ' VB array bounds are upper indexes, so this is 9 rows by 3 columns: property name,
            ' header text, and a number kept as text. Rows 4 to 8 use literal Spanish headers
            ' instead of resources.
            customStyles = New String(8, 2) {}
            customStyles(0, 0) = "InvcLpnId"
            customStyles(0, 1) = My.Resources.MobileLang.TinLpnsCodeLbl
            customStyles(0, 2) = "20"

            customStyles(1, 0) = "MaiSku"
            customStyles(1, 1) = My.Resources.MobileLang.TmtItemsSkuLbl
            customStyles(1, 2) = "30"

            customStyles(2, 0) = "InvcQty"
            customStyles(2, 1) = My.Resources.MobileLang.TinInventoryCountQty
            customStyles(2, 2) = "20"


            customStyles(3, 0) = "MaiDescription"
            customStyles(3, 1) = My.Resources.MobileLang.TmtItemsDescriptionLbl
            customStyles(3, 2) = "100"

            customStyles(4, 0) = "InvcItemCreatedDate"
            customStyles(4, 1) = "Fecha Creación"
            customStyles(4, 2) = "45"

            customStyles(5, 0) = "InvcItemExpiryDate"
            customStyles(5, 1) = "Fecha Vencimiento"
            customStyles(5, 2) = "45"

            customStyles(6, 0) = "InvcItemLot"
            customStyles(6, 1) = "Lote"
            customStyles(6, 2) = "30"

            customStyles(7, 0) = "InvcItemSerial"
            customStyles(7, 1) = "Serial"
            customStyles(7, 2) = "30"

            customStyles(8, 0) = "InvcItemWeight"
            customStyles(8, 1) = "Peso"
            customStyles(8, 2) = "30"

            ' The styles are applied before the data source is set, so the new rows bind with
            ' these columns.
            Util.AddCustomDataTableStyle(DataGrid1, customStyles, "VinInventoryCountsVo2SDO")

            DataGrid1.DataSource = TasksInfo

        Catch ex As Exception
            ' Any failure leaves the grid's previous contents in place.
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Sub

    Private Sub MitDeleteCount_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MitDeleteCount.Click

        Dim lista() As Object
        Dim inventoryPending As BrireRa.VinInventoryCountsVo2SDO

        Try

            If DataGrid1.CurrentRowIndex >= 0 Then
                Try


                    ' Works because QueryTaskCounts binds a VinInventoryCountsVo2SDO array, which
                    ' converts to Object() by array covariance; the current row index indexes that
                    ' array directly.
                    lista = DataGrid1.DataSource
                    inventoryPending = lista(DataGrid1.CurrentRowIndex)

                    If MessageBox.Show(My.Resources.MobileLang.TinInvcDeleteConfirm, _
                                       My.Resources.MobileLang.AppMsgBoxConfirmTitle, _
                                       MessageBoxButtons.YesNo, _
                                       MessageBoxIcon.Exclamation, _
                                       MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then

                        Cursor.Current = Cursors.WaitCursor

                        _Definitions.ServiceMobile.DeleteInventoryCount(inventoryPending.InvcId, _Definitions.ctx.TscUser.UsrName)
                        ' The reload uses empty criteria, so any text filter the user typed is
                        ' dropped after a delete.
                        QueryTaskCounts(String.Empty, LocationId)
                        ' Set after the reload because QueryTaskCounts handles its own errors.
                        ' Only a failure in DeleteInventoryCount skips this line and leaves the
                        ' flag unchanged.
                        HasChanges = True

                        Cursor.Current = Cursors.Default
                        MessageBox.Show(My.Resources.MobileLang.TinInvcDeleteSuccessfully, _
                                        My.Resources.MobileLang.AppMsgBoxMessageTitle, _
                                        MessageBoxButtons.OK, _
                                        MessageBoxIcon.Information, _
                                        MessageBoxDefaultButton.Button1)

                    End If


                Catch ex As Exception
                    Cursor.Current = Cursors.Default
                    MessageBox.Show(ex.Message)
                Finally
                    Cursor.Current = Cursors.Default
                End Try
            End If

        Catch ex As Exception
            ' Catches errors from the row check and from the dialog setup outside the inner block.
            MessageBox.Show(ex.Message)
        End Try

    End Sub
#End Region

End Class
