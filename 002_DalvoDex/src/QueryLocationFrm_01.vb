''' <summary>
''' Hosts a location query panel inside a form: the constructor builds the designer controls,
''' applies localized texts, and docks the panel to fill PanelContainer. The panel is initialized on
''' the form's Load event. Initialize is a separate public call that shows the context user's name.
''' The back menu item closes the form.
''' </summary>
Public Class QueryLocationFrm_01

    Private PnlConsultaLocation As New CtlQueryLocation

#Region "Constructor"

    Public Sub New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        SetResources()
        PanelContainer.Controls.Add(Me.PnlConsultaLocation)
        PnlConsultaLocation.Dock = DockStyle.Fill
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
        Me.Close()
    End Sub

    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PnlConsultaLocation.Initialize()
    End Sub

#End Region

End Class
