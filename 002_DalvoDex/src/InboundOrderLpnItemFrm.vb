''' <summary>
''' Dialog form that captures or edits the attributes of one LPN item on an inbound order line: lot,
''' created date, expiry date, weight and five configurable extra fields. The order line's "Y" flags
''' decide which panels show and whether each extra field is a free-text box or a combo box backed
''' by a list fetched from the mobile service and cached per list id. Initialize must run before the
''' form is shown, because the OK handler reads the order line it stores. Initialize fills the
''' controls from an existing item, or from the line's defaults when the item is Nothing. OK checks
''' each enabled input in a fixed order and stops at the first failure with a message. On success it
''' builds a fresh item, stores it in LpnItem and closes with DialogResult.OK; Cancel closes with
''' DialogResult.Cancel and leaves LpnItem as it was passed in.
''' </summary>
Public Class InboundOrderLpnItemFrm

    ''' <summary>
    ''' Public so the caller can read the result. Initialize sets it to the item passed in, and a
    ''' successful OK replaces it with a newly built item.
    ''' </summary>
    Public LpnItem As DalvoDex.BrireRa.TinLpnitemsVOSDO
    ''' <summary>
    ''' Set by Initialize. Its Mai* flags, types, labels, list ids and defaults drive both the
    ''' layout and the validation.
    ''' </summary>
    Private InboundOrderLine As DalvoDex.BrireRa.VibInboundOrderLinesSDO

    ''' <summary>
    ''' Cache of list values, keyed by list id, kept for the life of this form instance. If several
    ''' extra fields share one list, the service is called only once for it.
    ''' </summary>
    Private AttrubuteLists As New Hashtable

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()


        ' Add any initialization after the InitializeComponent() call.
        SetResources()
    End Sub

    ''' <summary>
    ''' Replaces the designer captions with localized strings from the MobileLang resources. The
    ''' constructor calls it right after InitializeComponent so the controls already exist.
    ''' </summary>
    Private Sub SetResources()
        Me.Text = My.Resources.MobileLang.AppName
        LblTitle.Text = My.Resources.MobileLang.InboundOrderLpnItemFrmTitleLbl
        LblLot.Text = My.Resources.MobileLang.InboundOrderLpnItemLotLbl
        LblCreatedDate.Text = My.Resources.MobileLang.InboundOrderLpnItemCreatedDateLbl
        LblExpiryDate.Text = My.Resources.MobileLang.InboundOrderLpnItemExpiryDateLbl
        LblWeight.Text = My.Resources.MobileLang.InboundOrderLpnItemWeightLbl
        BtnOk.Text = My.Resources.MobileLang.AppOkBtn
        BtnCancel.Text = My.Resources.MobileLang.AppCancelBtn
    End Sub

    ''' <summary>
    ''' Configures one extra-field slot. Type "L" shows a combo box bound to the list values; any
    ''' other type shows the text box. The three controls are swapped by visibility rather than
    ''' created, so each slot always keeps both.
    ''' </summary>
    Private Sub InitializeField(ByRef LblField As Label, ByRef TxtField As TextBox, ByRef CmbField As ComboBox, ByVal FieldType As String, ByVal FieldLabel As String, ByVal FieldListId As System.Nullable(Of Long))
        LblField.Text = FieldLabel
        If FieldType = "L" Then
            ' Only type "L" uses the list id, so FieldListId.Value is read only on this path. A
            ' list id with no value would throw here.
            If Not AttrubuteLists.ContainsKey(FieldListId.Value) Then
                AttrubuteLists.Item(FieldListId) = _Definitions.ServiceMobile.TmtItemlistValuesGetByList(FieldListId.Value)
            End If
            ' The Hashtable returns Object, so this assignment depends on implicit conversion back
            ' to the item-list array type.
            Dim AttributeListValuesVOSDOArr() As DalvoDex.BrireRa.TmtItemlistValuesVOSDO = AttrubuteLists.Item(FieldListId.Value)
            CmbField.DataSource = AttributeListValuesVOSDOArr.ToArray
            ' The combo box shows IlvDescription, and its SelectedValue is IlvId. Initialize later
            ' sets SelectedValue to a Long parsed from the stored text, and ValidateField turns it
            ' back into a string with CStr.
            CmbField.DisplayMember = "IlvDescription"
            CmbField.ValueMember = "IlvId"
            TxtField.Visible = False
            CmbField.Visible = True
        Else
            TxtField.Visible = True
            CmbField.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Fills the form for one item. Pass Nothing as LpnItem for a new item to get cleared fields
    ''' and the line's defaults. The wait cursor is always restored in Finally, even when an
    ''' exception is rethrown.
    ''' </summary>
    Public Sub Initialize(ByVal LpnItem As DalvoDex.BrireRa.TinLpnitemsVOSDO, ByVal InboundOrderLine As DalvoDex.BrireRa.VibInboundOrderLinesSDO)

        LblCurrentUser.Text = _Definitions.ctx.TscUser.UsrName

        Me.InboundOrderLine = InboundOrderLine
        Me.LpnItem = LpnItem

        Try
            Cursor.Current = Cursors.WaitCursor

            ' The slots are configured before any values are loaded. Setting a combo box's
            ' SelectedValue only works once its DataSource has been bound here.
            If InboundOrderLine.MaiField1 = "Y" Then
                InitializeField(LblField1, TxtField1, CmbField1, InboundOrderLine.MaiField1Type, InboundOrderLine.MaiField1Label, InboundOrderLine.MaiField1ListId)
            End If
            If InboundOrderLine.MaiField2 = "Y" Then
                InitializeField(LblField2, TxtField2, CmbField2, InboundOrderLine.MaiField2Type, InboundOrderLine.MaiField2Label, InboundOrderLine.MaiField2ListId)
            End If
            If InboundOrderLine.MaiField3 = "Y" Then
                InitializeField(LblField3, TxtField3, CmbField3, InboundOrderLine.MaiField3Type, InboundOrderLine.MaiField3Label, InboundOrderLine.MaiField3ListId)
            End If
            If InboundOrderLine.MaiField4 = "Y" Then
                InitializeField(LblField4, TxtField4, CmbField4, InboundOrderLine.MaiField4Type, InboundOrderLine.MaiField4Label, InboundOrderLine.MaiField4ListId)
            End If
            If InboundOrderLine.MaiField5 = "Y" Then
                InitializeField(LblField5, TxtField5, CmbField5, InboundOrderLine.MaiField5Type, InboundOrderLine.MaiField5Label, InboundOrderLine.MaiField5ListId)
            End If

            If Not LpnItem Is Nothing Then
                If InboundOrderLine.MaiLot = "Y" Then
                    TxtLot.Text = LpnItem.LpiLot
                End If
                If InboundOrderLine.MaiExpiryDate = "Y" Then
                    If Not LpnItem.LpiExpiryDate Is Nothing Then
                        ' Writes the date as dd/MM/yyyy with zero-padded day and month. For
                        ' example, 5 March 2024 becomes "05/03/2024", which is the same format the
                        ' OK handler parses back.
                        TxtExpiryDate.Text = LpnItem.LpiExpiryDate.Value.Day.ToString.PadLeft(2, "0"c) & "/" & LpnItem.LpiExpiryDate.Value.Month.ToString.PadLeft(2, "0"c) & "/" & LpnItem.LpiExpiryDate.Value.Year
                    End If
                End If
                If InboundOrderLine.MaiCreatedDate = "Y" Then
                    If Not LpnItem.LpiCreatedDate Is Nothing Then
                        TxtCreatedDate.Text = LpnItem.LpiCreatedDate.Value.Day.ToString.PadLeft(2, "0"c) & "/" & LpnItem.LpiCreatedDate.Value.Month.ToString.PadLeft(2, "0"c) & "/" & LpnItem.LpiCreatedDate.Value.Year
                    End If
                End If
                If InboundOrderLine.MaiWeighing = "Y" Then
                    If Not LpnItem.LpiWeight Is Nothing Then
                        TxtWeight.Text = LpnItem.LpiWeight
                    End If
                End If
                If InboundOrderLine.MaiField1 = "Y" Then
                    ' In VB, comparing a String to Nothing with = treats null and "" alike, so an
                    ' empty stored value leaves the control untouched.
                    If Not LpnItem.LpiField1 = Nothing Then
                        If InboundOrderLine.MaiField1Type = "L" Then
                            ' A list field stores the selected IlvId as text. Long.Parse throws if
                            ' the stored text is not a whole number, and the Catch block rethrows
                            ' that to the caller.
                            CmbField1.SelectedValue = Long.Parse(LpnItem.LpiField1)
                        Else
                            TxtField1.Text = LpnItem.LpiField1
                        End If
                    End If
                End If
                If InboundOrderLine.MaiField2 = "Y" Then
                    If Not LpnItem.LpiField2 = Nothing Then
                        If InboundOrderLine.MaiField2Type = "L" Then
                            CmbField2.SelectedValue = Long.Parse(LpnItem.LpiField2)
                        Else
                            TxtField2.Text = LpnItem.LpiField2
                        End If
                    End If
                End If
                If InboundOrderLine.MaiField3 = "Y" Then
                    If Not LpnItem.LpiField3 = Nothing Then
                        If InboundOrderLine.MaiField3Type = "L" Then
                            CmbField3.SelectedValue = Long.Parse(LpnItem.LpiField3)
                        Else
                            TxtField3.Text = LpnItem.LpiField3
                        End If
                    End If
                End If
                If InboundOrderLine.MaiField4 = "Y" Then
                    If Not LpnItem.LpiField4 = Nothing Then
                        If InboundOrderLine.MaiField4Type = "L" Then
                            CmbField4.SelectedValue = Long.Parse(LpnItem.LpiField4)
                        Else
                            TxtField4.Text = LpnItem.LpiField4
                        End If
                    End If
                End If
                If InboundOrderLine.MaiField5 = "Y" Then
                    If Not LpnItem.LpiField5 = Nothing Then
                        If InboundOrderLine.MaiField5Type = "L" Then
                            CmbField5.SelectedValue = Long.Parse(LpnItem.LpiField5)
                        Else
                            TxtField5.Text = LpnItem.LpiField5
                        End If
                    End If
                End If
            Else
                ' New item: the fixed inputs are cleared and each extra field is reset or given
                ' its default. Unlike the existing-item branch, this branch checks only each
                ' field's type, not whether the field is enabled.
                TxtLot.Text = String.Empty
                TxtExpiryDate.Text = String.Empty
                TxtCreatedDate.Text = String.Empty
                TxtWeight.Text = String.Empty
                If InboundOrderLine.MaiField1Type = "L" Then
                    If Not InboundOrderLine.MaiField1Default = "" Then
                        ' A non-empty default for a list field is taken as an IlvId and parsed to
                        ' Long to match the combo box's ValueMember.
                        CmbField1.SelectedValue = Long.Parse(InboundOrderLine.MaiField1Default)
                    Else
                        ' Index -1 clears the combo box selection, so SelectedValue is Nothing and
                        ' ValidateField treats the field as not chosen.
                        CmbField1.SelectedIndex = -1
                    End If
                Else
                    If Not InboundOrderLine.MaiField1Default = "" Then
                        TxtField1.Text = InboundOrderLine.MaiField1Default
                    Else
                        TxtField1.Text = String.Empty
                    End If
                End If
                If InboundOrderLine.MaiField2Type = "L" Then
                    If Not InboundOrderLine.MaiField2Default = "" Then
                        CmbField2.SelectedValue = Long.Parse(InboundOrderLine.MaiField2Default)
                    Else
                        CmbField2.SelectedIndex = -1
                    End If
                Else
                    If Not InboundOrderLine.MaiField2Default = "" Then
                        TxtField2.Text = InboundOrderLine.MaiField2Default
                    Else
                        TxtField2.Text = String.Empty
                    End If
                End If
                If InboundOrderLine.MaiField3Type = "L" Then
                    If Not InboundOrderLine.MaiField3Default = "" Then
                        CmbField3.SelectedValue = Long.Parse(InboundOrderLine.MaiField3Default)
                    Else
                        CmbField3.SelectedIndex = -1
                    End If
                Else
                    If Not InboundOrderLine.MaiField3Default = "" Then
                        TxtField3.Text = InboundOrderLine.MaiField3Default
                    Else
                        TxtField3.Text = String.Empty
                    End If
                End If
                If InboundOrderLine.MaiField4Type = "L" Then
                    If Not InboundOrderLine.MaiField4Default = "" Then
                        CmbField4.SelectedValue = Long.Parse(InboundOrderLine.MaiField4Default)
                    Else
                        CmbField4.SelectedIndex = -1
                    End If
                Else
                    If Not InboundOrderLine.MaiField4Default = "" Then
                        TxtField4.Text = InboundOrderLine.MaiField4Default
                    Else
                        TxtField4.Text = String.Empty
                    End If
                End If
                If InboundOrderLine.MaiField5Type = "L" Then
                    If Not InboundOrderLine.MaiField5Default = "" Then
                        CmbField5.SelectedValue = Long.Parse(InboundOrderLine.MaiField5Default)
                    Else
                        CmbField5.SelectedIndex = -1
                    End If
                Else
                    If Not InboundOrderLine.MaiField5Default = "" Then
                        TxtField5.Text = InboundOrderLine.MaiField5Default
                    Else
                        TxtField5.Text = String.Empty
                    End If
                End If
            End If

            ' Panel visibility is set last, from the same flags that guarded the loading above, so
            ' a hidden panel never shows a value.
            PnlLot.Visible = InboundOrderLine.MaiLot = "Y"
            PnlExpiryDate.Visible = InboundOrderLine.MaiExpiryDate = "Y"
            PnlCreatedDate.Visible = InboundOrderLine.MaiCreatedDate = "Y"
            PnlWeight.Visible = InboundOrderLine.MaiWeighing = "Y"
            PnlField1.Visible = InboundOrderLine.MaiField1 = "Y"
            PnlField2.Visible = InboundOrderLine.MaiField2 = "Y"
            PnlField3.Visible = InboundOrderLine.MaiField3 = "Y"
            PnlField4.Visible = InboundOrderLine.MaiField4 = "Y"
            PnlField5.Visible = InboundOrderLine.MaiField5 = "Y"

        Catch ex As Exception
            Throw ex
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Validates in a fixed order: lot, created date, expiry date, weight, then fields 1 to 5. The
    ''' first failure shows a message and exits with the form still open. Inputs whose panel is
    ''' disabled are skipped and stay unset on the new item, so values from the previous item are
    ''' not carried over.
    ''' </summary>
    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click

        Dim nLpnItem As New DalvoDex.BrireRa.TinLpnitemsVOSDO

        If InboundOrderLine.MaiLot = "Y" Then
            If TxtLot.Text = String.Empty Then
                MessageBox.Show("Ingrese el lote.", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                Exit Sub
            Else
                nLpnItem.LpiLot = TxtLot.Text
            End If
        End If
        If InboundOrderLine.MaiCreatedDate = "Y" Then
            ' A full dd/MM/yyyy entry is exactly 10 characters, so anything shorter is reported as
            ' missing before any parse is tried.
            If TxtCreatedDate.Text = String.Empty Or TxtCreatedDate.Text.Length < 10 Then
                MessageBox.Show("Ingrese la fecha de creacion.", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                Exit Sub
            Else
                ' The code treats Date.MinValue from Util.CTypeDate as a failed parse and shows
                ' the format message.
                If Util.CTypeDate(TxtCreatedDate.Text, "dd/MM/yyyy") = Date.MinValue Then
                    MessageBox.Show("Formato de fecha de creacion no valido.", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Exit Sub
                Else
                    nLpnItem.LpiCreatedDate = Util.CTypeDate(TxtCreatedDate.Text, "dd/MM/yyyy")
                End If
            End If
        End If
        If InboundOrderLine.MaiExpiryDate = "Y" Then
            If TxtExpiryDate.Text = String.Empty Or TxtExpiryDate.Text.Length < 10 Then
                MessageBox.Show("Ingrese la fecha de vencimiento.", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                Exit Sub
            Else
                If Util.CTypeDate(TxtExpiryDate.Text, "dd/MM/yyyy") = Date.MinValue Then
                    MessageBox.Show("Formato de fecha de vencimiento no valido.", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Exit Sub
                Else
                    nLpnItem.LpiExpiryDate = Util.CTypeDate(TxtExpiryDate.Text, "dd/MM/yyyy")
                End If
            End If
        End If
        If InboundOrderLine.MaiWeighing = "Y" Then
            If TxtWeight.Text = String.Empty Then
                MessageBox.Show("Ingrese el peso.", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                Exit Sub
            Else
                ' A result of 0 counts as invalid, so text that does not parse and an entered
                ' weight of zero are both refused with the format message.
                If Util.CTypeDecimal(TxtWeight.Text) = 0 Then
                    MessageBox.Show("Formato de peso no valido.", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Exit Sub
                Else
                    nLpnItem.LpiWeight = Util.CTypeDecimal(TxtWeight.Text)
                End If
            End If
        End If
        ' LpiField1 is passed ByRef. VB copies whatever ValidateField assigns back into nLpnItem's
        ' member after the call returns.
        If Not ValidateField(TxtField1, CmbField1, nLpnItem.LpiField1, InboundOrderLine.MaiField1, InboundOrderLine.MaiField1Label, InboundOrderLine.MaiField1Type, InboundOrderLine.MaiField1Mandatory) Then
            Exit Sub
        End If
        If Not ValidateField(TxtField2, CmbField2, nLpnItem.LpiField2, InboundOrderLine.MaiField2, InboundOrderLine.MaiField2Label, InboundOrderLine.MaiField2Type, InboundOrderLine.MaiField2Mandatory) Then
            Exit Sub
        End If
        If Not ValidateField(TxtField3, CmbField3, nLpnItem.LpiField3, InboundOrderLine.MaiField3, InboundOrderLine.MaiField3Label, InboundOrderLine.MaiField3Type, InboundOrderLine.MaiField3Mandatory) Then
            Exit Sub
        End If
        If Not ValidateField(TxtField4, CmbField4, nLpnItem.LpiField4, InboundOrderLine.MaiField4, InboundOrderLine.MaiField4Label, InboundOrderLine.MaiField4Type, InboundOrderLine.MaiField4Mandatory) Then
            Exit Sub
        End If
        If Not ValidateField(TxtField5, CmbField5, nLpnItem.LpiField5, InboundOrderLine.MaiField5, InboundOrderLine.MaiField5Label, InboundOrderLine.MaiField5Type, InboundOrderLine.MaiField5Mandatory) Then
            Exit Sub
        End If

        ' Reached only when every enabled check has passed.
        Me.LpnItem = nLpnItem

        Me.DialogResult = DialogResult.OK

        Me.Close()

    End Sub

    ''' <summary>
    ''' Returns False after showing a message when an enabled field is not filled in. Otherwise it
    ''' returns True, and writes the value into LpiFieldValue when there is one. For a list field,
    ''' the mandatory flag decides whether an empty selection is allowed; an optional empty
    ''' selection leaves LpiFieldValue unchanged. A text field is required whenever it is enabled,
    ''' and its mandatory flag is not consulted.
    ''' </summary>
    Private Function ValidateField(ByRef TxtField As TextBox, ByRef CmbField As ComboBox, ByRef LpiFieldValue As String, ByVal Field As String, ByVal FieldLabel As String, ByVal FieldType As String, ByVal FieldMandatory As String) As Boolean
        If Field = "Y" Then
            If FieldType = "L" Then
                If CmbField.SelectedValue Is Nothing Then
                    If FieldMandatory = "Y" Then
                        MessageBox.Show(String.Format("Seleccione el valor '{0}'.", FieldLabel), "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                        Return False
                    End If
                Else
                    ' Stores the IlvId as text, for example 42 becomes "42". Initialize parses
                    ' this back with Long.Parse.
                    LpiFieldValue = CStr(CmbField.SelectedValue)
                End If
            Else
                If TxtField.Text = String.Empty Then
                    MessageBox.Show(String.Format("Ingrese el valor para '{0}'.", FieldLabel), "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Return False
                Else
                    LpiFieldValue = TxtField.Text
                End If
            End If
        End If
        Return True
    End Function

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Inserts the slashes while the user types a date. After "12" the text becomes "12/", and
    ''' after "12/03" it becomes "12/03/". Backspace is skipped so a slash can be deleted without
    ''' being added back at once. The caret is moved to the end because setting Text puts it back at
    ''' the start.
    ''' </summary>
    Private Sub TxtExpiryDate_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtExpiryDate.KeyUp
        If Not e.KeyCode = Keys.Back Then
            If (TxtExpiryDate.Text.Length = 2 Or TxtExpiryDate.Text.Length = 5) And Not TxtExpiryDate.Text.EndsWith("/") Then
                TxtExpiryDate.Text = TxtExpiryDate.Text & "/"
                TxtExpiryDate.Select(TxtExpiryDate.Text.Length, 0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same automatic slash insertion as the expiry date box, applied to the created date.
    ''' </summary>
    Private Sub TxtCreatedDate_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtCreatedDate.KeyUp
        If Not e.KeyCode = Keys.Back Then
            If (TxtCreatedDate.Text.Length = 2 Or TxtCreatedDate.Text.Length = 5) And Not TxtCreatedDate.Text.EndsWith("/") Then
                TxtCreatedDate.Text = TxtCreatedDate.Text & "/"
                TxtCreatedDate.Select(TxtCreatedDate.Text.Length, 0)
            End If
        End If
    End Sub

    Private Sub InboundOrderLpnItemFrm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Up Then
        End If

        If e.KeyCode = Keys.Down Then
        End If

        If e.KeyCode = Keys.Left Then
        End If

        If e.KeyCode = Keys.Right Then
        End If

        If e.KeyCode = Keys.Enter Then
        End If

    End Sub

End Class
