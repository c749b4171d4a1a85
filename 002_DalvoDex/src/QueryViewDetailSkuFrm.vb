''' <summary>
''' Shows the stored details of one LPN item fetched from the mobile service, with its optional
''' attributes shown or hidden per item. The constructor fills fixed captions from the language
''' resources, and the caller must then call Initialize with the owner, depot and item keys.
''' Initialize keeps the keys in fields and calls LoadLpi, which copies the service record into
''' labels and sets panel visibility. The refresh menu reuses the kept keys for the same lookup. The
''' close menu clears the shared reference in _Definitions before closing. LoadLpi rethrows its
''' errors, so each caller catches them and shows a message box.
''' </summary>
Public Class QueryViewDetailSkuFrm
    'All base variables and references
    Private VinLpnItemsVo3 As BrireRa.VinLpnitemsVo3SDO
    'Paramerters for refresh
    Private OwnerId As Long
    ''' <summary>
    ''' Together with OwnerId, these keep the arguments of Initialize so MenuRefresh_Click can
    ''' repeat the same lookup; until Initialize stores them the three keys are 0 and LpnCode is
    ''' Nothing.
    ''' </summary>
    Private DepotId As Long
    Private LpiId As Long
    Private LpnCode As String


    ''' <summary>
    ''' SetResources must run after InitializeComponent, because it writes to controls that
    ''' InitializeComponent creates and that are Nothing before it.
    ''' </summary>
    Sub New()

        ' Llamada necesaria para Diseñador de Windows Forms.
        InitializeComponent()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Me.SetResources()
    End Sub

    ''' <summary>
    ''' The five LblField captions set here are only defaults. LoadLpi replaces each one with the
    ''' item's own label when that field has a value. A later load where the value is Nothing keeps
    ''' whatever caption the earlier load wrote.
    ''' </summary>
    Private Sub SetResources()
        Me.Text = My.Resources.MobileLang.AppName
        'Title
        Me.LblTitle.Text = My.Resources.MobileLang.QueryViewDetailLbl

        Me.LblLpnCode.Text = My.Resources.MobileLang.QueryViewDetailLpnLbl
        Me.LblSku.Text = My.Resources.MobileLang.QueryViewDetailSkuLbl

        Me.LblTbItem.Text = My.Resources.MobileLang.QueryViewDetailTbItemLbl
        Me.LblDescription.Text = My.Resources.MobileLang.QueryViewDetailDescriptonLbl
        Me.LblSku2.Text = My.Resources.MobileLang.QueryViewDetailSku2Lbl
        Me.LblItemType.Text = My.Resources.MobileLang.QueryViewDetailItemTypeLbl
        Me.LblClassification.Text = My.Resources.MobileLang.QueryViewDetailClassificationLbl
        Me.LblQuantity.Text = My.Resources.MobileLang.QueryViewDetailQtyLbl
        Me.LblTbGeneral.Text = My.Resources.MobileLang.QueryViewDetailTbGeneralLbl
        Me.LblUom.Text = My.Resources.MobileLang.QueryViewDetailUomLbl
        Me.LblPackaging.Text = My.Resources.MobileLang.QueryViewDetailPackagingLbl
        Me.LblFactor.Text = My.Resources.MobileLang.QueryViewDetailFactorLbl
        Me.LblTbInventory.Text = My.Resources.MobileLang.QueryViewDetailTbInventoryLbl
        Me.LblEan13.Text = My.Resources.MobileLang.QueryViewDetailEan13Lbl
        Me.LblEan14.Text = My.Resources.MobileLang.QueryViewDetailEan14Lbl
        Me.LblPrice.Text = My.Resources.MobileLang.QueryViewDetailPriceLbl
        Me.LblSerial.Text = My.Resources.MobileLang.QueryViewDetailSerialLbl
        Me.LblLot.Text = My.Resources.MobileLang.QueryViewDetailLotLbl
        Me.LblExpiryDate.Text = My.Resources.MobileLang.QueryViewDetailExpityDateLbl
        Me.LblCreatedDate.Text = My.Resources.MobileLang.QueryViewDetailCreatedDateLbl
        Me.LblWeihging.Text = My.Resources.MobileLang.QueryViewDetailWeighingLbl
        Me.LblSpecific.Text = My.Resources.MobileLang.QueryViewDetailTbSpecificLbl
        Me.LblField1.Text = My.Resources.MobileLang.QueryViewDetailField1Lbl
        Me.LblField2.Text = My.Resources.MobileLang.QueryViewDetailField2Lbl
        Me.LblField3.Text = My.Resources.MobileLang.QueryViewDetailField3Lbl
        Me.LblField4.Text = My.Resources.MobileLang.QueryViewDetailField4Lbl
        Me.LblField5.Text = My.Resources.MobileLang.QueryViewDetailField5Lbl
        Me.LblAudit.Text = My.Resources.MobileLang.QueryViewDetailAuditLbl
        Me.LblCreatedOn.Text = My.Resources.MobileLang.QueryViewDetailCreatedOnLbl
        Me.LblModifiedOn.Text = My.Resources.MobileLang.QueryViewDetailModifiedOnLbl

        Me.MIBackForm.Text = My.Resources.MobileLang.AppBackFormBtn
        Me.MenuRefresh.Text = My.Resources.MobileLang.AppRefreshFormBtn
    End Sub

    Public Sub Initialize(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal LpiId As Long, Optional ByVal LpnCode As String = Nothing)
        ' Errors from the first load are caught here and shown to the user.
        Try
            ' The user name is read before the keys are stored, so a failure here skips the
            ' assignments below and the refresh keys keep their previous values.
            Me.LblCurrentUser.Text = _Definitions.ctx.TscUser.UsrName
            Me.OwnerId = OwnerId
            Me.DepotId = DepotId
            Me.LpiId = LpiId
            Me.LpnCode = LpnCode
            ' The fields just assigned are passed, which are the same values as the parameters.
            Me.LoadLpi(Me.OwnerId, Me.DepotId, Me.LpiId, Me.LpnCode)
        Catch ex As Exception
            'Register Error
            System.Diagnostics.Debug.WriteLine(ex.Message)
            ' Errors are written to the debug output and shown with a localized title and an
            ' exclamation icon.
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    ''' <summary>
    ''' Only the three numeric keys go to the service. LpnCode is not used for the lookup and is
    ''' only displayed, so it is Nothing on screen when the caller omits it.
    ''' </summary>
    Private Sub LoadLpi(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal LpiId As Long, Optional ByVal LpnCode As String = Nothing)

        Try
            ' The wait cursor is reset in the Finally block, so it is restored even when the
            ' service call or a label assignment throws.
            Cursor.Current = Cursors.WaitCursor
            ' Definimos la variable
            Me.VinLpnItemsVo3 = _Definitions.ServiceMobile.VinLpnItemsVo3GetById(OwnerId, DepotId, LpiId)

            ' When the service returns Nothing, no control is touched and no message is shown. The
            ' screen keeps the values of the previous load, or the designer defaults on a first
            ' load.
            If Not Me.VinLpnItemsVo3 Is Nothing Then
                Me.LblLpnValue.Text = LpnCode
                Me.LblSkuValue.Text = Me.VinLpnItemsVo3.MaiSku
                Me.TxtDescriptionValue.Text = Me.VinLpnItemsVo3.MaiDescription
                Me.LblSku2Value.Text = Me.VinLpnItemsVo3.MaiSku2
                Me.LblItemTypeValue.Text = Me.VinLpnItemsVo3.IttDescription
                Me.LblClassificationValue.Text = Me.VinLpnItemsVo3.MaiSlottingClassification
                Me.LblQuantityValue.Text = Me.VinLpnItemsVo3.LpiQty
                Me.LblUomValue.Text = Me.VinLpnItemsVo3.UomDescription
                Me.LblPackagingValue.Text = Me.VinLpnItemsVo3.MaiPackaging
                Me.LblFactorValur.Text = Me.VinLpnItemsVo3.MaiUomFactor
                Me.LblEan13Value.Text = Me.VinLpnItemsVo3.MaiEan13
                Me.LblEan14Value.Text = Me.VinLpnItemsVo3.MaiEan14
                Me.LblPriceValue.Text = Me.VinLpnItemsVo3.MaiPrice

                ' A panel is shown when the item's flag is "Y" or the stored record has a value.
                ' For example, flag "N" with a serial present still shows the panel with that
                ' serial. Flag "Y" with no serial shows the panel with the empty placeholder text.
                ' VB string comparison treats a Nothing flag as "", which is not "Y", so it does
                ' not throw.
                If Me.VinLpnItemsVo3.MaiSerialNumber = "Y" Or Not (Me.VinLpnItemsVo3.LpiSerial Is Nothing) Then
                    Me.PnlSerial.Visible = True
                Else
                    Me.PnlSerial.Visible = False
                End If

                ' A missing value gets the localized empty placeholder rather than a blank label.
                If Not (Me.VinLpnItemsVo3.LpiSerial Is Nothing) Then
                    Me.LblSerialValue.Text = Me.VinLpnItemsVo3.LpiSerial
                Else
                    Me.LblSerialValue.Text = My.Resources.MobileLang.QueryViewDetailEmptyLbl
                End If

                ' Lot, expiry date, created date and weight below follow the same two-step rule as
                ' serial: visibility from flag or value, then the text from the value or the
                ' placeholder.
                If Me.VinLpnItemsVo3.MaiLot = "Y" Or Not (Me.VinLpnItemsVo3.LpiLot Is Nothing) Then
                    Me.PnlLot.Visible = True
                Else
                    Me.PnlLot.Visible = False
                End If

                If Not (Me.VinLpnItemsVo3.LpiLot Is Nothing) Then
                    Me.LblLotValue.Text = Me.VinLpnItemsVo3.LpiLot
                Else
                    Me.LblLotValue.Text = My.Resources.MobileLang.QueryViewDetailEmptyLbl
                End If

                If Me.VinLpnItemsVo3.MaiExpiryDate = "Y" Or Not Me.VinLpnItemsVo3.LpiExpiryDate Is Nothing Then
                    Me.PnlExpiryDate.Visible = True
                Else
                    Me.PnlExpiryDate.Visible = False
                End If

                If Not Me.VinLpnItemsVo3.LpiExpiryDate Is Nothing Then
                    Me.LblExpiryDateValue.Text = Me.VinLpnItemsVo3.LpiExpiryDate
                Else
                    Me.LblExpiryDateValue.Text = My.Resources.MobileLang.QueryViewDetailEmptyLbl
                End If

                If Me.VinLpnItemsVo3.MaiCreatedDate = "Y" Or Not Me.VinLpnItemsVo3.LpiCreatedDate Is Nothing Then
                    Me.PnlCreatedDate.Visible = True
                Else
                    Me.PnlCreatedDate.Visible = False
                End If

                If Not Me.VinLpnItemsVo3.LpiCreatedDate Is Nothing Then
                    Me.LblCreatedDateValue.Text = Me.VinLpnItemsVo3.LpiCreatedDate
                Else
                    Me.LblCreatedDateValue.Text = My.Resources.MobileLang.QueryViewDetailEmptyLbl
                End If

                If Me.VinLpnItemsVo3.MaiWeighing = "Y" Or Not Me.VinLpnItemsVo3.LpiWeight Is Nothing Then
                    Me.PnlWeight.Visible = True
                Else
                    Me.PnlWeight.Visible = False
                End If


                If Not Me.VinLpnItemsVo3.LpiWeight Is Nothing Then
                    Me.LblWeighingValue.Text = Me.VinLpnItemsVo3.LpiWeight
                Else
                    Me.LblWeighingValue.Text = My.Resources.MobileLang.QueryViewDetailEmptyLbl
                End If

                'FIELD1
                Me.PnlField1.Visible = IIf(Me.VinLpnItemsVo3.MaiField1 = "Y", True, False)
                ' Unlike the blocks above, custom field panels depend only on the flag being "Y".
                ' A field with a value but a flag other than "Y" stays hidden. The caption is
                ' replaced by the item's label plus two spaces only when a value exists.
                If Not (Me.VinLpnItemsVo3.LpiField1Value Is Nothing) Then
                    Me.LblField1Value.Text = Me.VinLpnItemsVo3.LpiField1Value
                    Me.LblField1.Text = Me.VinLpnItemsVo3.MaiField1Label & "  "
                Else
                    Me.LblField1Value.Text = My.Resources.MobileLang.QueryViewDetailEmptyLbl
                End If
                'FIELD2
                Me.PnlField2.Visible = IIf(Me.VinLpnItemsVo3.MaiField2 = "Y", True, False)
                If Not (Me.VinLpnItemsVo3.LpiField2Value Is Nothing) Then
                    Me.LblField2Value.Text = Me.VinLpnItemsVo3.LpiField2Value
                    Me.LblField2.Text = Me.VinLpnItemsVo3.MaiField2Label & "  "
                Else
                    Me.LblField2Value.Text = My.Resources.MobileLang.QueryViewDetailEmptyLbl
                End If

                'FIELD3
                Me.PnlField3.Visible = IIf(Me.VinLpnItemsVo3.MaiField3 = "Y", True, False)
                If Not (Me.VinLpnItemsVo3.LpiField3Value Is Nothing) Then
                    Me.LblField3Value.Text = Me.VinLpnItemsVo3.LpiField3Value
                    Me.LblField3.Text = Me.VinLpnItemsVo3.MaiField3Label & "  "
                Else
                    Me.LblField3Value.Text = My.Resources.MobileLang.QueryViewDetailEmptyLbl
                End If

                'FIELD4
                Me.PnlField4.Visible = IIf(Me.VinLpnItemsVo3.MaiField4 = "Y", True, False)
                If Not (Me.VinLpnItemsVo3.LpiField4Value Is Nothing) Then
                    Me.LblField4Value.Text = Me.VinLpnItemsVo3.LpiField4Value
                    Me.LblField4.Text = Me.VinLpnItemsVo3.MaiField4Label & "  "
                Else
                    Me.LblField4Value.Text = My.Resources.MobileLang.QueryViewDetailEmptyLbl
                End If

                'FIELD5
                Me.PnlField5.Visible = IIf(Me.VinLpnItemsVo3.MaiField5 = "Y", True, False)
                If Not (Me.VinLpnItemsVo3.LpiField5Value Is Nothing) Then
                    Me.LblField5Value.Text = Me.VinLpnItemsVo3.LpiField5Value
                    Me.LblField5.Text = Me.VinLpnItemsVo3.MaiField5Label & "  "
                Else
                    Me.LblField5Value.Text = My.Resources.MobileLang.QueryViewDetailEmptyLbl
                End If

                ' The audit dates are assigned without a Nothing check or placeholder, unlike the
                ' optional attributes above.
                Me.LblCreatedOnValue.Text = Me.VinLpnItemsVo3.LpiCreatedOn
                Me.LblModifiedOnValue.Text = Me.VinLpnItemsVo3.LpiModifiedOn

            End If

        Catch ex As Exception
            ' The exception goes back to Initialize or MenuRefresh_Click, and those callers decide
            ' how to report it.
            Throw ex
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub MIBackForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TxtQtyPr_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Reloads with the keys kept by Initialize, which are zero before Initialize runs. Unlike in
    ''' Initialize, errors from this call are shown to the user in a message box.
    ''' </summary>
    Private Sub MenuRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuRefresh.Click
        Try
            ' The lookup repeats with the kept keys, so fields, panels and captions are rewritten
            ' from a fresh service record.
            Me.LoadLpi(Me.OwnerId, Me.DepotId, Me.LpiId, Me.LpnCode)
        Catch ex As Exception
            ' The message box has no title, icon or debug output, unlike the one in Initialize.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        ' The shared reference is cleared before closing, so code that checks
        ' _Definitions._QueryViewDetailSkuFrm no longer finds this closed instance.
        _Definitions._QueryViewDetailSkuFrm = Nothing
        Me.Close()
    End Sub
End Class
