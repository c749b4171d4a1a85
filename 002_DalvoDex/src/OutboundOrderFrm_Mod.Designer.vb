<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OutboundOrderFrm_Mod
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Private mainMenu1 As System.Windows.Forms.MainMenu

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OutboundOrderFrm_Mod))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.MIBackForm = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.PanelSuperior = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.LblTitle = New System.Windows.Forms.Label
        Me.LblCurrentUser = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.PnlLpn = New System.Windows.Forms.Panel
        Me.LblStatus = New System.Windows.Forms.Label
        Me.BtnInterface = New System.Windows.Forms.Button
        Me.LblLocationValue = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TxtLpnCode = New System.Windows.Forms.TextBox
        Me.LblContainer = New System.Windows.Forms.Label
        Me.BtnSaveChanges = New System.Windows.Forms.Button
        Me.BtnCancel = New System.Windows.Forms.Button
        Me.PnlButtons = New System.Windows.Forms.Panel
        Me.LblLpnSelected = New System.Windows.Forms.Label
        Me.PnlNavigatorOver = New System.Windows.Forms.Panel
        Me.PnlNavigator = New System.Windows.Forms.Panel
        Me.LblRangeLpn = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.BtnMoreLpn = New System.Windows.Forms.Button
        Me.BtnRefreshLpn = New System.Windows.Forms.Button
        Me.BtnPreviousRangeLpn = New System.Windows.Forms.Button
        Me.BtnNextRangeLpn = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.LblTaskQtyEa = New System.Windows.Forms.Label
        Me.LblTaskPercent = New System.Windows.Forms.Label
        Me.bsLpnItems = New System.Windows.Forms.BindingSource(Me.components)
        Me.dsConsulta = New DalvoDex.ConsultaDataSet
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.txtCantidad = New System.Windows.Forms.TextBox
        Me.dtgLpnItems = New System.Windows.Forms.DataGrid
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.MntCambiarMaterial = New System.Windows.Forms.MenuItem
        Me.PanelSuperior.SuspendLayout()
        Me.PnlLpn.SuspendLayout()
        Me.PnlButtons.SuspendLayout()
        Me.PnlNavigatorOver.SuspendLayout()
        Me.PnlNavigator.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.bsLpnItems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MIBackForm)
        Me.mainMenu1.MenuItems.Add(Me.MenuItem1)
        '
        'MIBackForm
        '
        Me.MIBackForm.Text = "Atras"
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "Finalizar Tarea"
        '
        'PanelSuperior
        '
        Me.PanelSuperior.BackColor = System.Drawing.Color.White
        Me.PanelSuperior.Controls.Add(Me.PictureBox1)
        Me.PanelSuperior.Controls.Add(Me.LblTitle)
        Me.PanelSuperior.Controls.Add(Me.LblCurrentUser)
        Me.PanelSuperior.Controls.Add(Me.Label9)
        Me.PanelSuperior.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSuperior.Location = New System.Drawing.Point(0, 0)
        Me.PanelSuperior.Name = "PanelSuperior"
        Me.PanelSuperior.Size = New System.Drawing.Size(240, 30)
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(1, 1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(85, 15)
        '
        'LblTitle
        '
        Me.LblTitle.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblTitle.ForeColor = System.Drawing.Color.RoyalBlue
        Me.LblTitle.Location = New System.Drawing.Point(1, 13)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(238, 12)
        Me.LblTitle.Text = "Title"
        '
        'LblCurrentUser
        '
        Me.LblCurrentUser.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblCurrentUser.ForeColor = System.Drawing.Color.Gray
        Me.LblCurrentUser.Location = New System.Drawing.Point(122, 1)
        Me.LblCurrentUser.Name = "LblCurrentUser"
        Me.LblCurrentUser.Size = New System.Drawing.Size(115, 12)
        Me.LblCurrentUser.Text = "User"
        Me.LblCurrentUser.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label9
        '
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.Location = New System.Drawing.Point(0, 14)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(240, 16)
        Me.Label9.Text = "__________________________________"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PnlLpn
        '
        Me.PnlLpn.Controls.Add(Me.LblStatus)
        Me.PnlLpn.Controls.Add(Me.BtnInterface)
        Me.PnlLpn.Controls.Add(Me.LblLocationValue)
        Me.PnlLpn.Controls.Add(Me.Label1)
        Me.PnlLpn.Controls.Add(Me.TxtLpnCode)
        Me.PnlLpn.Controls.Add(Me.LblContainer)
        Me.PnlLpn.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlLpn.Location = New System.Drawing.Point(0, 50)
        Me.PnlLpn.Name = "PnlLpn"
        Me.PnlLpn.Size = New System.Drawing.Size(240, 42)
        '
        'LblStatus
        '
        Me.LblStatus.BackColor = System.Drawing.Color.Silver
        Me.LblStatus.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblStatus.Location = New System.Drawing.Point(113, 3)
        Me.LblStatus.Name = "LblStatus"
        Me.LblStatus.Size = New System.Drawing.Size(120, 14)
        '
        'BtnInterface
        '
        Me.BtnInterface.BackColor = System.Drawing.Color.DodgerBlue
        Me.BtnInterface.Location = New System.Drawing.Point(207, 20)
        Me.BtnInterface.Name = "BtnInterface"
        Me.BtnInterface.Size = New System.Drawing.Size(30, 20)
        Me.BtnInterface.TabIndex = 12
        Me.BtnInterface.Visible = False
        '
        'LblLocationValue
        '
        Me.LblLocationValue.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblLocationValue.Location = New System.Drawing.Point(4, 23)
        Me.LblLocationValue.Name = "LblLocationValue"
        Me.LblLocationValue.Size = New System.Drawing.Size(198, 14)
        Me.LblLocationValue.Tag = ""
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Black
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(0, 41)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(240, 1)
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TxtLpnCode
        '
        Me.TxtLpnCode.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TxtLpnCode.Location = New System.Drawing.Point(42, 2)
        Me.TxtLpnCode.Name = "TxtLpnCode"
        Me.TxtLpnCode.Size = New System.Drawing.Size(68, 19)
        Me.TxtLpnCode.TabIndex = 7
        '
        'LblContainer
        '
        Me.LblContainer.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblContainer.Location = New System.Drawing.Point(1, 5)
        Me.LblContainer.Name = "LblContainer"
        Me.LblContainer.Size = New System.Drawing.Size(34, 16)
        Me.LblContainer.Text = "LPN"
        Me.LblContainer.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'BtnSaveChanges
        '
        Me.BtnSaveChanges.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnSaveChanges.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.BtnSaveChanges.Location = New System.Drawing.Point(0, 0)
        Me.BtnSaveChanges.Name = "BtnSaveChanges"
        Me.BtnSaveChanges.Size = New System.Drawing.Size(72, 26)
        Me.BtnSaveChanges.TabIndex = 12
        Me.BtnSaveChanges.Text = "OK"
        '
        'BtnCancel
        '
        Me.BtnCancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnCancel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.BtnCancel.Location = New System.Drawing.Point(168, 0)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(72, 26)
        Me.BtnCancel.TabIndex = 13
        Me.BtnCancel.Text = "CANCEL"
        '
        'PnlButtons
        '
        Me.PnlButtons.Controls.Add(Me.LblLpnSelected)
        Me.PnlButtons.Controls.Add(Me.BtnCancel)
        Me.PnlButtons.Controls.Add(Me.BtnSaveChanges)
        Me.PnlButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlButtons.Location = New System.Drawing.Point(0, 242)
        Me.PnlButtons.Name = "PnlButtons"
        Me.PnlButtons.Size = New System.Drawing.Size(240, 26)
        '
        'LblLpnSelected
        '
        Me.LblLpnSelected.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblLpnSelected.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblLpnSelected.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LblLpnSelected.Location = New System.Drawing.Point(72, 0)
        Me.LblLpnSelected.Name = "LblLpnSelected"
        Me.LblLpnSelected.Size = New System.Drawing.Size(96, 26)
        Me.LblLpnSelected.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PnlNavigatorOver
        '
        Me.PnlNavigatorOver.Controls.Add(Me.PnlNavigator)
        Me.PnlNavigatorOver.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlNavigatorOver.Location = New System.Drawing.Point(0, 216)
        Me.PnlNavigatorOver.Name = "PnlNavigatorOver"
        Me.PnlNavigatorOver.Size = New System.Drawing.Size(240, 26)
        '
        'PnlNavigator
        '
        Me.PnlNavigator.Controls.Add(Me.LblRangeLpn)
        Me.PnlNavigator.Controls.Add(Me.Panel3)
        Me.PnlNavigator.Controls.Add(Me.BtnPreviousRangeLpn)
        Me.PnlNavigator.Controls.Add(Me.BtnNextRangeLpn)
        Me.PnlNavigator.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlNavigator.Location = New System.Drawing.Point(0, 2)
        Me.PnlNavigator.Name = "PnlNavigator"
        Me.PnlNavigator.Size = New System.Drawing.Size(240, 24)
        '
        'LblRangeLpn
        '
        Me.LblRangeLpn.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblRangeLpn.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LblRangeLpn.ForeColor = System.Drawing.Color.Gray
        Me.LblRangeLpn.Location = New System.Drawing.Point(57, 0)
        Me.LblRangeLpn.Name = "LblRangeLpn"
        Me.LblRangeLpn.Size = New System.Drawing.Size(123, 16)
        Me.LblRangeLpn.Text = "100 - 120 de 185"
        Me.LblRangeLpn.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.BtnMoreLpn)
        Me.Panel3.Controls.Add(Me.BtnRefreshLpn)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(57, 24)
        '
        'BtnMoreLpn
        '
        Me.BtnMoreLpn.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnMoreLpn.Location = New System.Drawing.Point(0, 0)
        Me.BtnMoreLpn.Name = "BtnMoreLpn"
        Me.BtnMoreLpn.Size = New System.Drawing.Size(27, 24)
        Me.BtnMoreLpn.TabIndex = 3
        Me.BtnMoreLpn.Text = " ^ "
        '
        'BtnRefreshLpn
        '
        Me.BtnRefreshLpn.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnRefreshLpn.Location = New System.Drawing.Point(27, 0)
        Me.BtnRefreshLpn.Name = "BtnRefreshLpn"
        Me.BtnRefreshLpn.Size = New System.Drawing.Size(30, 24)
        Me.BtnRefreshLpn.TabIndex = 0
        Me.BtnRefreshLpn.Text = "*"
        '
        'BtnPreviousRangeLpn
        '
        Me.BtnPreviousRangeLpn.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnPreviousRangeLpn.Enabled = False
        Me.BtnPreviousRangeLpn.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold)
        Me.BtnPreviousRangeLpn.Location = New System.Drawing.Point(180, 0)
        Me.BtnPreviousRangeLpn.Name = "BtnPreviousRangeLpn"
        Me.BtnPreviousRangeLpn.Size = New System.Drawing.Size(30, 24)
        Me.BtnPreviousRangeLpn.TabIndex = 25
        Me.BtnPreviousRangeLpn.Text = "<"
        '
        'BtnNextRangeLpn
        '
        Me.BtnNextRangeLpn.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnNextRangeLpn.Enabled = False
        Me.BtnNextRangeLpn.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold)
        Me.BtnNextRangeLpn.Location = New System.Drawing.Point(210, 0)
        Me.BtnNextRangeLpn.Name = "BtnNextRangeLpn"
        Me.BtnNextRangeLpn.Size = New System.Drawing.Size(30, 24)
        Me.BtnNextRangeLpn.TabIndex = 24
        Me.BtnNextRangeLpn.Text = ">"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel1.Controls.Add(Me.LblTaskQtyEa)
        Me.Panel1.Controls.Add(Me.LblTaskPercent)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 30)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(240, 20)
        '
        'LblTaskQtyEa
        '
        Me.LblTaskQtyEa.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblTaskQtyEa.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LblTaskQtyEa.Location = New System.Drawing.Point(0, 0)
        Me.LblTaskQtyEa.Name = "LblTaskQtyEa"
        Me.LblTaskQtyEa.Size = New System.Drawing.Size(131, 20)
        Me.LblTaskQtyEa.Text = "1117 / 1280"
        '
        'LblTaskPercent
        '
        Me.LblTaskPercent.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblTaskPercent.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LblTaskPercent.ForeColor = System.Drawing.Color.Blue
        Me.LblTaskPercent.Location = New System.Drawing.Point(163, 0)
        Me.LblTaskPercent.Name = "LblTaskPercent"
        Me.LblTaskPercent.Size = New System.Drawing.Size(77, 20)
        Me.LblTaskPercent.Text = "97.25 %"
        Me.LblTaskPercent.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'bsLpnItems
        '
        Me.bsLpnItems.DataMember = "materiales"
        Me.bsLpnItems.DataSource = Me.dsConsulta
        '
        'dsConsulta
        '
        Me.dsConsulta.DataSetName = "ConsultaDataSet"
        Me.dsConsulta.Prefix = ""
        Me.dsConsulta.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.txtCantidad)
        Me.Panel2.Controls.Add(Me.dtgLpnItems)
        Me.Panel2.Location = New System.Drawing.Point(0, 92)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(240, 123)
        '
        'txtCantidad
        '
        Me.txtCantidad.Location = New System.Drawing.Point(30, 5)
        Me.txtCantidad.Name = "txtCantidad"
        Me.txtCantidad.Size = New System.Drawing.Size(70, 21)
        Me.txtCantidad.TabIndex = 18
        Me.txtCantidad.Visible = False
        '
        'dtgLpnItems
        '
        Me.dtgLpnItems.BackColor = System.Drawing.Color.White
        Me.dtgLpnItems.BackgroundColor = System.Drawing.Color.White
        Me.dtgLpnItems.ContextMenu = Me.ContextMenu1
        Me.dtgLpnItems.DataSource = Me.bsLpnItems
        Me.dtgLpnItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgLpnItems.Location = New System.Drawing.Point(0, 0)
        Me.dtgLpnItems.Name = "dtgLpnItems"
        Me.dtgLpnItems.RowHeadersVisible = False
        Me.dtgLpnItems.Size = New System.Drawing.Size(240, 123)
        Me.dtgLpnItems.TabIndex = 17
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.Add(Me.MntCambiarMaterial)
        '
        'MntCambiarMaterial
        '
        Me.MntCambiarMaterial.Text = "Cambiar Material"
        '
        'OutboundOrderFrm_Mod
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.PnlLpn)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PnlNavigatorOver)
        Me.Controls.Add(Me.PnlButtons)
        Me.Controls.Add(Me.PanelSuperior)
        Me.Menu = Me.mainMenu1
        Me.Name = "OutboundOrderFrm_Mod"
        Me.Text = "AppName"
        Me.PanelSuperior.ResumeLayout(False)
        Me.PnlLpn.ResumeLayout(False)
        Me.PnlButtons.ResumeLayout(False)
        Me.PnlNavigatorOver.ResumeLayout(False)
        Me.PnlNavigator.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.bsLpnItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelSuperior As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents LblCurrentUser As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PnlLpn As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtLpnCode As System.Windows.Forms.TextBox
    Friend WithEvents LblContainer As System.Windows.Forms.Label
    Friend WithEvents MIBackForm As System.Windows.Forms.MenuItem
    Friend WithEvents BtnSaveChanges As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents PnlButtons As System.Windows.Forms.Panel
    Friend WithEvents LblLocationValue As System.Windows.Forms.Label
    Friend WithEvents BtnInterface As System.Windows.Forms.Button
    Friend WithEvents LblStatus As System.Windows.Forms.Label
    Friend WithEvents PnlNavigatorOver As System.Windows.Forms.Panel
    Friend WithEvents PnlNavigator As System.Windows.Forms.Panel
    Friend WithEvents LblRangeLpn As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents BtnMoreLpn As System.Windows.Forms.Button
    Friend WithEvents BtnRefreshLpn As System.Windows.Forms.Button
    Friend WithEvents BtnPreviousRangeLpn As System.Windows.Forms.Button
    Friend WithEvents BtnNextRangeLpn As System.Windows.Forms.Button
    Friend WithEvents LblLpnSelected As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LblTaskQtyEa As System.Windows.Forms.Label
    Friend WithEvents LblTaskPercent As System.Windows.Forms.Label
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents dsConsulta As DalvoDex.ConsultaDataSet
    Friend WithEvents bsLpnItems As System.Windows.Forms.BindingSource
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents txtCantidad As System.Windows.Forms.TextBox
    Friend WithEvents dtgLpnItems As System.Windows.Forms.DataGrid
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MntCambiarMaterial As System.Windows.Forms.MenuItem
End Class
