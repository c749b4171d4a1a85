Imports System.Web.Services.Protocols

Public Class ChangePasswordFrm

    Private HPanels As New Hashtable
    Private CountPanel As Integer = 0

    Private Task As DalvoDex.BrireRa.VmtTasksVo1SDO
    Private CodeLpn As String
    Private Const FetchStart As Integer = 0
    Private Const FetchSize As Integer = 5
    Private CurrentIndex As Integer

    Sub New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' SetResources runs after InitializeComponent because it writes into the designer-created
        ' controls and the form caption, which must exist first.
        SetResources()
    End Sub

    Private Sub SetResources()
        Me.Text = My.Resources.MobileLang.AppName
        ' Titles
        LblTitle.Text = My.Resources.MobileLang.ChangePasswordFrmTitleLbl
    End Sub

    ''' <summary>
    ''' Initialize shows the logged-in user's name from the shared context and empties all three
    ''' password boxes, so each call starts the form blank.
    ''' </summary>
    Public Sub Initialize()
        LblCurrentUser.Text = _Definitions.ctx.TscUser.UsrName
        Task = Task
        'Set Texts
        LblTitle.Text = My.Resources.MobileLang.ChangePasswordFrmTitleLbl
        ClearForm()
    End Sub

    Private Sub ClearForm()
        txtCurrentPassword.Text = ""
        txtNewPassword.Text = ""
        txtConfirmNewPassword.Text = ""
    End Sub

    Private Sub MIBackForm_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MIBackForm.Click
        ' The default button is the second one (No), so confirming the dialog without choosing
        ' does not leave the form.
        If MessageBox.Show(My.Resources.MobileLang.ChangePasswordFrmQuestionExitMessage, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            BackForm_Action(True)
        End If
    End Sub

    ''' <summary>
    ''' BackForm_Action returns to the shared main menu form by showing it and bringing it to the
    ''' front; this form is not closed here. GC.Collect then forces a garbage collection after the
    ''' switch.
    ''' </summary>
    Private Sub BackForm_Action(ByVal IsPause As Boolean)
        _Definitions._MainMenuFrm.Enabled = False
        _Definitions._MainMenuFrm.Show()
        _Definitions._MainMenuFrm.Enabled = True
        _Definitions._MainMenuFrm.BringToFront()
        GC.Collect()
    End Sub

    Private Sub mitmSave_Click(sender As Object, e As EventArgs) Handles mitmSave.Click

        Try
            ' The new password and its confirmation must be equal before anything is sent; two
            ' empty boxes also count as equal.
            If txtNewPassword.Text = txtConfirmNewPassword.Text Then

                If MessageBox.Show(My.Resources.MobileLang.ChangePasswordFrmConfirmMessage, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    Cursor.Current = Cursors.WaitCursor
                    ' The user id is converted to text, and both the current and the new password
                    ' pass through SHA1Encode before the service call; the plain text is not sent.
                    _Definitions.ServiceMobile.ChangePassword(CStr(_Definitions.ctx.TscUser.UsrId), _Definitions.ctx.TscUser.UsrName, _Definitions.ServiceMobile.SHA1Encode(txtCurrentPassword.Text), _Definitions.ServiceMobile.SHA1Encode(txtNewPassword.Text))
                    Cursor.Current = Cursors.Default
                    MessageBox.Show(My.Resources.MobileLang.ChangePasswordFrmSuccessMessage, My.Resources.MobileLang.AppMsgBoxAlertTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    BackForm_Action(False)
                End If
            Else
                MessageBox.Show(My.Resources.MobileLang.ChangePasswordFrmErrorConfirmMessage, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                txtConfirmNewPassword.Text = String.Empty
                txtNewPassword.Text = String.Empty
                txtNewPassword.Focus()
            End If
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            ClearForm()
            txtCurrentPassword.Focus()
        Finally
            ' This restores the cursor even when ChangePassword throws, because the reset right
            ' after the call is skipped in that case.
            Cursor.Current = Cursors.Default
        End Try


    End Sub

    ''' <summary>
    ''' On load, focus goes to the current-password box so typing can start at once.
    ''' </summary>
    Private Sub ChangePasswordFrm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            txtCurrentPassword.Focus()
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub


End Class
