' Runs a mobile screen that moves an LPN to a destination location. The user picks the LPN in one
' query panel and the destination in another, each docked in its own tab. The relocate button
' reads both panels' selected values and asks for confirmation. It then calls the mobile service
' with the owner, depot and user taken from the shared ctx context, and finally resets both
' panels. Load and each tab switch prepare the panels and move focus to the visible one.
Imports System.Windows

Public Class RelocateLpnFrm

    ''' <summary>
    ''' Created with the form so the constructor can dock them and the handlers can read their
    ''' selections later.
    ''' </summary>
    Private PnlConsultaLpn As New CtlQueryLpn
    Private PnlConsultaLocation As New CtlQueryLocation

#Region "Constructores"

    Public Sub New()
        InitializeComponent()

        SetResources()

        Me.TabLpnSrc.Controls.Add(PnlConsultaLpn)
        PnlConsultaLpn.Dock = DockStyle.Fill

        Me.TabLocationDst.Controls.Add(PnlConsultaLocation)
        PnlConsultaLocation.Dock = DockStyle.Fill


        ' Puts focus on the panel of the starting tab, so typing or scanning goes there without a
        ' tap.
        SelectTxtFromTab()
    End Sub
#End Region

#Region "Propiedades"

#End Region

#Region "Inicializar"

    Private Sub SetResources()

        Me.Text = My.Resources.MobileLang.AppName
        LblTitle.Text = My.Resources.MobileLang.RelocateLpnFrmTitleLbl

        TabLpnSrc.Text = My.Resources.MobileLang.RelocationLpnTbSrc
        TabLocationDst.Text = My.Resources.MobileLang.RelocationLocTbDst
        BtnRelocation.Text = My.Resources.MobileLang.RelocationLpnBtn

    End Sub

    Public Sub Initialize()
        ' Depends on ctx.TscUser already being set, so callers must call this after login data is
        ' loaded.
        Me.LblCurrentUser.Text = ctx.TscUser.UsrName
    End Sub


#End Region

#Region "Metodos"


#End Region

#Region "Funciones - Subrutinas"

    ''' <summary>
    ''' Brings the main menu back to the front, then forces a garbage collection.
    ''' </summary>
    Private Sub BackForm_Action()
        _MainMenuFrm.Enabled = False
        _MainMenuFrm.Show()
        _MainMenuFrm.Enabled = True
        _MainMenuFrm.BringToFront()
        GC.Collect()

    End Sub


#End Region

#Region "Eventos"

    Private Sub MitClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuItem5.Click
        'Cerrar pantalla
        Try

            Me.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub BtnRelocation_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnRelocation.Click
        Try
            ' Both panels must have a selection; otherwise the else branch shows a not-valid alert
            ' and nothing is sent.
            If PnlConsultaLpn.ValueMember <> Nothing And PnlConsultaLocation.ValueMember IsNot Nothing Then

                ' The location's description only feeds the prompt, while its type and reference
                ' are what the service receives.
                Dim LocationDst As BrireRa.VlyLocationsVo1SDO = PnlConsultaLocation.ValueMember

                ' The default button is No, so pressing Enter by accident cancels the move.
                If MessageBox.Show(My.Resources.MobileLang.RelocateConfirm1 & PnlConsultaLpn.DisplayMember & "] " & My.Resources.MobileLang.RelocateConfirm2 & LocationDst.LocDescription & "] ?", My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    Cursor.Current = Cursors.WaitCursor

                    ServiceMobile.RelocateLpn(PnlConsultaLpn.ValueMember, ctx.TmtOwner.OwnId, ctx.TmtDepot.DptId, LocationDst.LocType, LocationDst.LocReference, ctx.TscUser.UsrName)

                    MessageBox.Show(My.Resources.MobileLang.RelocateDoIt, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

                    'Deshabilito los componentes
                    PnlConsultaLpn.Initialize()
                    ' The panels are reset only after a successful call, so if the service throws,
                    ' the selections stay for a retry.
                    PnlConsultaLocation.Initialize()
                End If
            Else
                MessageBox.Show(My.Resources.MobileLang.RelocateNotValidAlert, My.Resources.MobileLang.AppMsgBoxNotValidAlert, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub SelectTxtFromTab()
        ' Any index other than 0 or 1 leaves focus where it is.
        If TabControl1.SelectedIndex = 0 Then
            PnlConsultaLpn.Focus()

        ElseIf TabControl1.SelectedIndex = 1 Then
            PnlConsultaLocation.Focus()

        End If

    End Sub


#End Region

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TabControl1.SelectedIndexChanged
        SelectTxtFromTab()
    End Sub

    Private Sub RelocateLpnFrm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        PnlConsultaLpn.Initialize()
        PnlConsultaLocation.Initialize()
    End Sub


End Class
