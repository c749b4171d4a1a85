' Collects composite serial entries for an inbound order line and returns them as a list of
' strings when the modal form closes. The constructor parses a JSON schema array that lists the
' fields of one entry. Each Enter in the text box fills the field at CurrentIndex and adds a
' name/value pair to SerialValue. After the last field, the braced entry is added to the list box.
' A field whose Check is "SKU" must equal the SKU passed in and is not stored, and Cancel empties
' the list so ShowDialog returns nothing.
Imports Newtonsoft.Json

Public Partial Class InboundOrderSerialNumbersFrm

    ''' <summary>
    ''' Compared against input only when the current schema field has Check "SKU".
    ''' </summary>
    Dim _Sku As String = String.Empty
    Dim _EanCode As String = String.Empty
    ''' <summary>
    ''' Every non-SKU-check input is compared with this value through the CodeInput property and
    ''' rejected if equal.
    ''' </summary>
    Dim _CodeInput As String = String.Empty

    Public ReadOnly Property EanCode() As String
        Get
            Return _EanCode
        End Get
    End Property

    Public ReadOnly Property CodeInput() As String
        Get
            Return _CodeInput
        End Get
    End Property

    Dim SerialInput As String = String.Empty

    Public Sub New(ByVal SerialNumbers As List(Of String), ByVal SchemaInfo As String, Optional ByVal Sku As String = "", Optional ByVal EanCode As String = "", Optional ByVal CodeInput As String = "")
        Me.InitializeComponent()
        Me.SetResources()
        Me._Sku = Sku
        Me._EanCode = EanCode
        Me._CodeInput = CodeInput
        LblCurrentUser.Text = _Definitions.ctx.TscUser.UsrName
        ' Entries supplied by the caller go into the list before the status count is set, so they
        ' count toward it.
        SetSerialNumbers(SerialNumbers)
        LblStatus.Text = String.Format(My.Resources.MobileLang.InboundOrderSerialNumbersFrmStatusLbl, LstSerialNumbers.Items.Count)

        Me.SchemaInfo = JsonConvert.DeserializeObject(Of SchemaInfoDTO())(SchemaInfo)
        Me.CurrentIndex = 0
        Me.SerialValue = String.Empty
        LblSerialNumber.Text = Me.SchemaInfo(CurrentIndex).Name

    End Sub

    Private Sub InboundOrderSerialNumbersFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        TxtSerialNumber.Focus()
    End Sub

    ''' <summary>
    ''' CurrentIndex is the schema position awaiting input, and SerialValue holds the pairs of the
    ''' entry still being built.
    ''' </summary>
    Dim SchemaInfo As SchemaInfoDTO()
    Dim CurrentIndex As Integer
    Dim SerialValue As String

    ''' <summary>
    ''' Copies the list box items into a new list, so the caller gets the contents as they stand
    ''' when the form closes.
    ''' </summary>
    Private Function GetSerialNumbers() As List(Of String)
        Dim Res As New List(Of String)
        Dim Item As String

        For Each Item In Me.LstSerialNumbers.Items
            Res.Add(Item)
        Next

        Return Res
    End Function

    ''' <summary>
    ''' Looks for the value wrapped in double quotes inside any stored entry, whatever its field.
    ''' For example, ABC matches {"Lot":"ABC"}. Empty input returns False, so blank fields are never
    ''' treated as duplicates.
    ''' </summary>
    Private Function ContainsSerialItem(ByVal SerialItem As Object) As Boolean
        Dim Item As String

        If String.IsNullOrEmpty(SerialItem) Then Return False

        For Each Item In Me.LstSerialNumbers.Items
            If Item.Contains("""" & SerialItem & """") Then Return True
        Next

        Return False
    End Function

    Private Sub SetSerialNumbers(ByVal SerialNumbers As List(Of String))
        Dim Item As String
        LstSerialNumbers.Items.Clear()

        For Each Item In SerialNumbers
            LstSerialNumbers.Items.Add(Item)
        Next

    End Sub

    Private Sub SetResources()
        Me.Text = My.Resources.MobileLang.AppName
        LblTitle.Text = My.Resources.MobileLang.InboundOrderSerialNumbersFrmTitleLbl
        LblSerialNumber.Text = My.Resources.MobileLang.InboundOrderSerialNumbersFrmSerialNumberLbl
        BtnOk.Text = My.Resources.MobileLang.AppOkBtn
        BtnCancel.Text = My.Resources.MobileLang.AppCancelBtn
        MenuItem1.Text = My.Resources.MobileLang.AppRemoveBtn
    End Sub

    ''' <summary>
    ''' Hides the base ShowDialog and returns the items whatever DialogResult was set. Cancel
    ''' empties them first.
    ''' </summary>
    Public Function ShowDialog() As List(Of String)
        MyBase.ShowDialog()

        Return GetSerialNumbers()
    End Function

    ''' <summary>
    ''' At least one entry is the only rule checked before OK closes the form.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        Dim ValidNumbers As Boolean = True
        Dim ErrMsg As String = String.Empty

        If LstSerialNumbers.Items.Count = 0 Then
            ErrMsg = ErrMsg & My.Resources.MobileLang.InboundOrderSerialNumbersFrmItemsAlert
            ValidNumbers = False
        End If

        If ValidNumbers = False Then
            MessageBox.Show(ErrMsg, My.Resources.MobileLang.AppMsgBoxNotValidAlert, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End If

        Return ValidNumbers
    End Function

    Private Sub OK_Button_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        If ValidateForm() = True Then
            DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub Cancel_Button_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        DialogResult = DialogResult.Cancel
        ' Clearing the list here makes ShowDialog return an empty list on cancel.
        SetSerialNumbers(New List(Of String))
        Me.Close()
    End Sub

    Private Sub TxtSerialNumber_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtSerialNumber.KeyUp
        Try

            If e.KeyCode = Keys.Enter Then
                SerialInput = TxtSerialNumber.Text

                ' A SKU-check field only advances CurrentIndex when matched and adds nothing to
                ' SerialValue.
                Dim CheckType As String = SchemaInfo(CurrentIndex).Check
                If Not String.IsNullOrEmpty(CheckType) Then
                    Select Case CheckType
                        Case "SKU"
                            If SerialInput <> _Sku Then
                                System.Windows.Forms.MessageBox.Show("El SKU no es valido!", My.Resources.MobileLang.AppMsgBoxNotValidAlert, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                                TxtSerialNumber.Text = String.Empty
                                TxtSerialNumber.Focus()
                                Return
                            Else
                                CurrentIndex += 1
                                LblSerialNumber.Text = Me.SchemaInfo(CurrentIndex).Name
                                TxtSerialNumber.Text = String.Empty
                                TxtSerialNumber.Focus()
                                Return
                            End If
                    End Select
                End If

                ' This check runs for every field that is not a SKU check.
                If (CodeInput = SerialInput) Then
                    System.Windows.Forms.MessageBox.Show("El Serial no puede ser igual al Sku", My.Resources.MobileLang.AppMsgBoxNotValidAlert, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    TxtSerialNumber.Text = String.Empty
                    TxtSerialNumber.Focus()
                    Return
                End If


                Dim CSchemaInfo As SchemaInfoDTO = SchemaInfo(CurrentIndex)
                ' Or evaluates both sides, so blank input is accepted only when the field's
                ' AllowNull is "Y", which stores an empty value.
                If TxtSerialNumber.Text.Trim <> String.Empty Or CSchemaInfo.AllowNull = "Y" Then

                    If Me.ContainsSerialItem(TxtSerialNumber.Text.Trim) Then
                        System.Windows.Forms.MessageBox.Show("Codigo ya registrado", My.Resources.MobileLang.AppMsgBoxNotValidAlert, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                        TxtSerialNumber.Text = String.Empty
                        TxtSerialNumber.Focus()
                        Return
                    End If


                    If Not String.IsNullOrEmpty(SerialValue) Then
                        SerialValue = SerialValue & ","
                    End If

                    SerialValue = SerialValue & String.Format("""{0}"":""{1}""", CSchemaInfo.Name, TxtSerialNumber.Text)
                    CurrentIndex += 1


                    ' Reaching the schema length completes an entry. The buffer and index reset
                    ' afterwards, whether or not the entry was added.
                    If CurrentIndex = SchemaInfo.Length Then
                        If GetSerialNumbers.Contains(SerialValue) Then
                            System.Windows.Forms.MessageBox.Show(My.Resources.MobileLang.InboundOrderSerialNumbersFrmMsgBoxContainsAlert, My.Resources.MobileLang.AppMsgBoxNotValidAlert, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                        Else
                            LstSerialNumbers.Items.Add("{" & SerialValue & "}")
                            LblStatus.Text = String.Format(My.Resources.MobileLang.InboundOrderSerialNumbersFrmStatusLbl, LstSerialNumbers.Items.Count)
                        End If
                        SerialValue = String.Empty
                        CurrentIndex = 0
                    End If

                    ' After a reset this shows the first field's name again, ready for the next
                    ' entry.
                    LblSerialNumber.Text = Me.SchemaInfo(CurrentIndex).Name
                    TxtSerialNumber.Text = String.Empty
                    TxtSerialNumber.Focus()
                End If
                Return
            End If

        Catch ex As Exception
            ' Exceptions during entry are only written to debug output, and the index and buffer
            ' stay as they were.
            Debug.WriteLine(ex.Message)
        End Try
    End Sub

    Private Sub MenuItem1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Try
            ' Without a selection the menu item does nothing. Otherwise it removes that entry and
            ' refreshes the count.
            If LstSerialNumbers.SelectedIndex >= 0 Then
                LstSerialNumbers.Items.RemoveAt(LstSerialNumbers.SelectedIndex)
                LblStatus.Text = String.Format(My.Resources.MobileLang.InboundOrderSerialNumbersFrmStatusLbl, LstSerialNumbers.Items.Count)
            End If
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub
End Class
