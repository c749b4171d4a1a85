''' <summary>
''' Dialogo para escaneo de codigos de barra de items para corregir en recibos y entregas
''' </summary>
''' <remarks></remarks>
Public Class ScanItemCodesFrm

    Private _Sku As String = String.Empty
    Private _Sku2 As String = String.Empty
    Private _CodeInput As String = String.Empty
    ''' <summary>
    ''' Number of accepted scans; each matching scan adds one, and Cancel resets it to zero.
    ''' </summary>
    Public ItemCount As Integer
    Public Sub New(Optional ByVal Sku As String = "", Optional ByVal Sku2 As String = "", Optional ByVal CodeInput As String = "")

        InitializeComponent()

        SetResources()

        Me._Sku = Sku
        Me._Sku2 = Sku2
        Me._CodeInput = CodeInput

        Me.LblCurrentUser.Text = _Definitions.ctx.TscUser.UsrName

        ' ItemCount still holds its default of zero here, so the status label starts at zero.
        Me.LblStatus.Text = String.Format(My.Resources.MobileLang.InboundOrderSerialNumbersFrmStatusLbl, Me.ItemCount)

        Me.ItemCount = 0

        Me.TxtCodeReader.Text = String.Empty

    End Sub

    Private Sub ScanitemCodesFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Focusing the reader box on load makes scanned keystrokes land in it without a click.
        Me.TxtCodeReader.Focus()
    End Sub

#Region "Do not modify following methods by hand."

    Private Sub SetResources()
        Me.Text = My.Resources.MobileLang.AppName
        Me.LblTitle.Text = My.Resources.MobileLang.InboundOrderSerialNumbersFrmTitleLbl
        Me.BtnOk.Text = My.Resources.MobileLang.AppOkBtn
        Me.BtnCancel.Text = My.Resources.MobileLang.AppCancelBtn
        Me.MIRemove.Text = My.Resources.MobileLang.AppRemoveBtn
    End Sub

    Private Function ValidateForm() As Boolean

        ' OK is accepted only after at least one valid scan; otherwise the click does nothing and
        ' the dialog stays open.
        If Me.ItemCount <= 0 Then
            Return False
        Else
        End If

        Return True
    End Function

    Private Sub OK_Button_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click

        If Me.ValidateForm Then
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If

    End Sub

    Private Sub Cancel_Button_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        ' After Cancel, ItemCount reads zero, so no partial count survives.
        Me.ItemCount = 0
        Me.Close()
    End Sub


    Private Sub TxtSerialNumber_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TxtCodeReader.KeyUp
        Try
            If e.KeyCode = Keys.Enter Then

                Dim oScannedCode As String = Me.TxtCodeReader.Text.Trim
                ' The box is cleared before validation, so a rejected code doesn't prefix the next
                ' scan.
                Me.TxtCodeReader.Text = String.Empty

                ' A trimmed, non-empty code must equal _Sku or _Sku2; with Sku "A1" and Sku2 "",
                ' scanning "A1" counts, while an empty scan is rejected even though it matches
                ' Sku2.
                If Not ((oScannedCode = Me._Sku) Or (oScannedCode = Me._Sku2)) Or (String.IsNullOrEmpty(oScannedCode)) Then
                    MessageBox.Show("Codigo no valido!", My.Resources.MobileLang.AppMsgBoxNotValidAlert, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                    Exit Sub
                End If

                Me.ItemCount += 1

                Me.LblStatus.Text = String.Format(My.Resources.MobileLang.InboundOrderSerialNumbersFrmStatusLbl, Me.ItemCount)

            End If
        Catch ex As Exception
            ' Errors only go to debug output, and the count changes only once validation has
            ' passed.
            Debug.WriteLine(ex.Message)
        End Try
    End Sub

#End Region

End Class
