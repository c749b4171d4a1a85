' Presents the checked rows of a caller's list view for relocation to one destination location.
' Initialize must run first: it keeps the parent form, lists each distinct subitem 4 value of the
' checked rows in the list box and joins the matching subitem 2 values into a comma-separated id
' string. The location button fills the destination type, reference and description from a
' location input dialog. Confirming sends the ids and that destination, with the context owner,
' depot and user, to the mobile service and closes the dialog with OK, while the menu item closes
' it with Cancel.
Imports System.Windows.Forms

Public Class RelocateSelectedLpnsFrm
    ''' <summary>
    ''' Comma-separated ids built by Initialize and sent unchanged by the confirm handler.
    ''' </summary>
    Dim LpiIds As String
    Private _LvSelectedItems As ListView = Nothing
    Private _EstimateRowCount As Long
    Private _FrmPadre As Form = Nothing
    ''' <summary>
    ''' Type and reference of the chosen destination, set together by the location button and read
    ''' only on confirm.
    ''' </summary>
    Private _LocationType As String
    Private _LocationId As Long
    Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        SetResources()

    End Sub
    ''' <summary>
    ''' The empty override skips the base background painting.
    ''' </summary>
    Protected Overrides Sub OnPaintBackground(ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub
    Private Sub SetResources()
        Me.Text = My.Resources.MobileLang.AppName
        LblTitle.Text = My.Resources.MobileLang.InventoryFrmTitleLbl
    End Sub
    Public Sub Initialize(ByRef FrmPadre As Form, ByVal LvSelectedItems As ListView, ByVal Initialize As Boolean)
        Try

            _FrmPadre = FrmPadre

            ListBox1.Items.Clear()
            LblCurrentUser.Text = _Definitions.ctx.TscUser.UsrName
            _LvSelectedItems = LvSelectedItems
            _EstimateRowCount = LvSelectedItems.Items.Count
            LblTitle.Text = My.Resources.MobileLang.ConsultaMaterialFrmTitleLbl

            ClearForm()

            If Initialize Then
            End If

            LpiIds = String.Empty
            If _EstimateRowCount > 0 Then

                ' A checked row whose subitem 4 text is already listed adds no id; e.g. checked
                ' rows with subitem 4 "A","B","A" and subitem 2 "10","11","12" give list entries A
                ' and B and ids "10,11".
                For Each Item As ListViewItem In _LvSelectedItems.Items
                    If Item.Checked Then
                        If ListBox1.Items.Contains(Item.SubItems(4).Text) = False Then
                            ListBox1.Items.Add(Item.SubItems(4).Text)
                            ' The comma goes before each id except the first, so there is no
                            ' leading or trailing separator.
                            If LpiIds <> String.Empty Then
                                LpiIds &= ","
                            End If
                            LpiIds &= Item.SubItems(2).Text
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
            ' Errors reach the caller, and Finally still resets the cursor.
            Throw ex
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub
    Private Sub ClearForm()
        TxtLocation.Text = String.Empty
    End Sub
    ''' <summary>
    ''' Shows the parent again, disabled and then re-enabled, and optionally reruns its Search; the
    ''' cast requires the parent to be a ConsultaMaterialFrm_Mod.
    ''' </summary>
    Private Sub BackForm_Action(ByVal Initialize As Boolean)
        _FrmPadre.Enabled = False
        _FrmPadre.Show()
        _FrmPadre.Enabled = True
        If Initialize Then
            CType(_FrmPadre, ConsultaMaterialFrm_Mod).Search()
        End If
        _FrmPadre.BringToFront()
    End Sub

    Private Sub BtnSelectLocation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSelectLocation.Click
        Try
            Dim InputBox As New InputBoxLocationFrm(My.Resources.MobileLang.InboundOrderFrmOrderLocationConfirm, True, True, False)
            Dim Location As BrireRa.VlyLocationsVo1SDO = InputBox.ShowDialog()
            ' Nothing from the dialog means no location was chosen, so the previous destination
            ' and text stay as they were.
            If Location Is Nothing Then
                Exit Sub
            End If
            _LocationType = Location.LocType
            _LocationId = Location.LocReference
            TxtLocation.Text = Location.LocDescription


        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, _
                  MessageBoxButtons.OK, MessageBoxIcon.Exclamation, _
                  MessageBoxDefaultButton.Button1)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub MitConfirm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MitConfirm.Click
        Try
            ' Only the text box is checked; the type and id sent are whatever the last location
            ' selection stored.
            If String.IsNullOrEmpty(TxtLocation.Text) = False Then
                Dim Message As String = My.Resources.MobileLang.TinInventoryTaskRcConfirm
                If (MessageBox.Show("Esta seguro que desea reubicar los LPNS seleccionados", My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1) = DialogResult.Yes) Then
                    Cursor.Current = Cursors.WaitCursor
                    ' If the service call throws, the catch shows the message and the dialog stays
                    ' open because DialogResult is not set.
                    _Definitions.ServiceMobile.RelocateLnps(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, LpiIds, _LocationType, _LocationId, _Definitions.ctx.TscUser.UsrName)
                    Cursor.Current = Cursors.Default
                    ' Setting DialogResult on a modal form closes it and returns OK to the caller.
                    DialogResult = Windows.Forms.DialogResult.OK
                    Windows.Forms.Application.DoEvents()
                End If
            Else
                MessageBox.Show("Es necesario ingresar la ubicacion Destino", My.Resources.MobileLang.AppMsgBoxErrorTitle, _
                MessageBoxButtons.OK, MessageBoxIcon.Exclamation, _
                MessageBoxDefaultButton.Button1)
            End If

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, _
                                   MessageBoxButtons.OK, MessageBoxIcon.Exclamation, _
                                   MessageBoxDefaultButton.Button1)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        BackForm_Action()
    End Sub
    Private Sub BackForm_Action()
        ' Cancel closes the modal dialog without calling the service.
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
