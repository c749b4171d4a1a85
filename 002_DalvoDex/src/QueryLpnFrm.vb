''' <summary>
''' Hosts an LPN query panel inside a form, docked to fill PanelContainer, and initializes it on
''' Load. Initialize must be called separately to show the context user's name. The print menu item
''' passes the context owner id, the depot id, the panel's ValueMember and the user name to
''' ServicePrinting.PrintLpnLabels. Any exception is shown as an "Alerta" message box instead of
''' propagating. Going back clears the shared _Definitions._QueryLpnFrm reference before closing the
''' form.
''' </summary>
Public Class QueryLpnFrm

    Private PnlConsultaLpn As New CtlQueryLpn
    Private ServicePrinting As New ServicePrinting

#Region "Constructor"

    Public Sub New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        SetResources()
        PanelContainer.Controls.Add(Me.PnlConsultaLpn)
        PnlConsultaLpn.Dock = DockStyle.Fill
    End Sub

#End Region

#Region "Set Resources"

    Private Sub SetResources()
        Me.Text = My.Resources.MobileLang.AppName
        LblTitle.Text = My.Resources.MobileLang.QueryLpnFrmTitleLbl
        MIBackForm.Text = My.Resources.MobileLang.AppBackFormBtn
    End Sub

#End Region

#Region "Metodo Inicializador"

    Public Sub Initialize()
        Me.LblCurrentUser.Text = _Definitions.ctx.TscUser.UsrName
    End Sub

#End Region

#Region "Eventos"

    Private Sub MIBackForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MIBackForm.Click
        _Definitions._QueryLpnFrm = Nothing
        Me.Close()
    End Sub

    Private Sub QueryLpnFrm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        PnlConsultaLpn.Initialize()
    End Sub

    Private Sub MenuItem2_Click(sender As Object, e As EventArgs) Handles MenuItem2.Click
        Try
            Me.ServicePrinting.PrintLpnLabels(_Definitions.ctx.TmtOwner.OwnId, _Definitions.ctx.TmtDepot.DptId, PnlConsultaLpn.ValueMember, _Definitions.ctx.TscUser.UsrName)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

#End Region

End Class
