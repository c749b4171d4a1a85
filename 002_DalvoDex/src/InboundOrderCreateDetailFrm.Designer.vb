<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InboundOrderCreateDetailFrm
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer
    Private mainMenu1 As System.Windows.Forms.MainMenu

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InboundOrderCreateDetailFrm))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MitAtras = New System.Windows.Forms.MenuItem()
        Me.MitAceptar = New System.Windows.Forms.MenuItem()
        Me.PanelSuperior = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.LblCurrentUser = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PnlDetail = New System.Windows.Forms.Panel()
        Me.pnlCantidad = New System.Windows.Forms.Panel()
        Me.lblUom = New System.Windows.Forms.Label()
        Me.txtCantidad = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PnlVencimiento = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtFechaVencimiento = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.PnlFabricacion = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtFechaFabricacion = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.PnlLote = New System.Windows.Forms.Panel()
        Me.TxtLote = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.pnlEstado = New System.Windows.Forms.Panel()
        Me.CmbQualityStates = New System.Windows.Forms.ComboBox()
        Me.LblEstadoNombre = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.pnlEncabezado = New System.Windows.Forms.Panel()
        Me.lblSku = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtDescripcion = New System.Windows.Forms.TextBox()
        Me.pnlLpn = New System.Windows.Forms.Panel()
        Me.BtnCodigoClear = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtSku = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnCrearSecuenciaLPN = New System.Windows.Forms.Button()
        Me.txtLpn = New System.Windows.Forms.TextBox()
        Me.BtnLpnClear = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.bsResultado = New System.Windows.Forms.BindingSource(Me.components)
        Me.dsConsulta = New DalvoDex.ConsultaDataSet()
        Me.PanelSuperior.SuspendLayout()
        Me.PnlDetail.SuspendLayout()
        Me.pnlCantidad.SuspendLayout()
        Me.PnlVencimiento.SuspendLayout()
        Me.PnlFabricacion.SuspendLayout()
        Me.PnlLote.SuspendLayout()
        Me.pnlEstado.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlEncabezado.SuspendLayout()
        Me.pnlLpn.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.bsResultado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MitAtras)
        Me.mainMenu1.MenuItems.Add(Me.MitAceptar)
        '
        'MitAtras
        '
        Me.MitAtras.Text = "Atras"
        '
        'MitAceptar
        '
        Me.MitAceptar.Text = "    Aceptar    "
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
        'PnlDetail
        '
        Me.PnlDetail.AutoScroll = True
        Me.PnlDetail.Controls.Add(Me.pnlCantidad)
        Me.PnlDetail.Controls.Add(Me.PnlVencimiento)
        Me.PnlDetail.Controls.Add(Me.PnlFabricacion)
        Me.PnlDetail.Controls.Add(Me.PnlLote)
        Me.PnlDetail.Controls.Add(Me.pnlEstado)
        Me.PnlDetail.Controls.Add(Me.Panel1)
        Me.PnlDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlDetail.Location = New System.Drawing.Point(0, 30)
        Me.PnlDetail.Name = "PnlDetail"
        Me.PnlDetail.Size = New System.Drawing.Size(240, 238)
        '
        'pnlCantidad
        '
        Me.pnlCantidad.Controls.Add(Me.lblUom)
        Me.pnlCantidad.Controls.Add(Me.txtCantidad)
        Me.pnlCantidad.Controls.Add(Me.Label2)
        Me.pnlCantidad.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlCantidad.Location = New System.Drawing.Point(0, 198)
        Me.pnlCantidad.Name = "pnlCantidad"
        Me.pnlCantidad.Size = New System.Drawing.Size(240, 23)
        Me.pnlCantidad.Visible = False
        '
        'lblUom
        '
        Me.lblUom.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lblUom.Location = New System.Drawing.Point(154, 3)
        Me.lblUom.Name = "lblUom"
        Me.lblUom.Size = New System.Drawing.Size(82, 19)
        '
        'txtCantidad
        '
        Me.txtCantidad.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.txtCantidad.Location = New System.Drawing.Point(80, 2)
        Me.txtCantidad.Name = "txtCantidad"
        Me.txtCantidad.Size = New System.Drawing.Size(70, 19)
        Me.txtCantidad.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label2.Location = New System.Drawing.Point(27, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 13)
        Me.Label2.Text = "Cantidad:"
        '
        'PnlVencimiento
        '
        Me.PnlVencimiento.Controls.Add(Me.Label5)
        Me.PnlVencimiento.Controls.Add(Me.TxtFechaVencimiento)
        Me.PnlVencimiento.Controls.Add(Me.Label12)
        Me.PnlVencimiento.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlVencimiento.Location = New System.Drawing.Point(0, 175)
        Me.PnlVencimiento.Name = "PnlVencimiento"
        Me.PnlVencimiento.Size = New System.Drawing.Size(240, 23)
        Me.PnlVencimiento.Visible = False
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label5.Location = New System.Drawing.Point(151, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(69, 16)
        Me.Label5.Text = "dd/MM/yyyy"
        '
        'TxtFechaVencimiento
        '
        Me.TxtFechaVencimiento.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TxtFechaVencimiento.Location = New System.Drawing.Point(80, 2)
        Me.TxtFechaVencimiento.MaxLength = 10
        Me.TxtFechaVencimiento.Name = "TxtFechaVencimiento"
        Me.TxtFechaVencimiento.Size = New System.Drawing.Size(70, 19)
        Me.TxtFechaVencimiento.TabIndex = 5
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label12.Location = New System.Drawing.Point(3, 5)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(75, 11)
        Me.Label12.Text = "F.vencimiento:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlFabricacion
        '
        Me.PnlFabricacion.Controls.Add(Me.Label3)
        Me.PnlFabricacion.Controls.Add(Me.TxtFechaFabricacion)
        Me.PnlFabricacion.Controls.Add(Me.Label11)
        Me.PnlFabricacion.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlFabricacion.Location = New System.Drawing.Point(0, 152)
        Me.PnlFabricacion.Name = "PnlFabricacion"
        Me.PnlFabricacion.Size = New System.Drawing.Size(240, 23)
        Me.PnlFabricacion.Visible = False
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label3.Location = New System.Drawing.Point(151, 2)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(69, 16)
        Me.Label3.Text = "dd/MM/yyyy"
        '
        'TxtFechaFabricacion
        '
        Me.TxtFechaFabricacion.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TxtFechaFabricacion.Location = New System.Drawing.Point(80, 2)
        Me.TxtFechaFabricacion.MaxLength = 10
        Me.TxtFechaFabricacion.Name = "TxtFechaFabricacion"
        Me.TxtFechaFabricacion.Size = New System.Drawing.Size(70, 19)
        Me.TxtFechaFabricacion.TabIndex = 4
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label11.Location = New System.Drawing.Point(3, 5)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(75, 11)
        Me.Label11.Text = "F.Fabricación:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlLote
        '
        Me.PnlLote.Controls.Add(Me.TxtLote)
        Me.PnlLote.Controls.Add(Me.Label10)
        Me.PnlLote.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlLote.Location = New System.Drawing.Point(0, 129)
        Me.PnlLote.Name = "PnlLote"
        Me.PnlLote.Size = New System.Drawing.Size(240, 23)
        Me.PnlLote.Visible = False
        '
        'TxtLote
        '
        Me.TxtLote.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TxtLote.Location = New System.Drawing.Point(80, 2)
        Me.TxtLote.Name = "TxtLote"
        Me.TxtLote.Size = New System.Drawing.Size(157, 19)
        Me.TxtLote.TabIndex = 3
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label10.Location = New System.Drawing.Point(19, 5)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 11)
        Me.Label10.Text = "Lote:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'pnlEstado
        '
        Me.pnlEstado.Controls.Add(Me.CmbQualityStates)
        Me.pnlEstado.Controls.Add(Me.LblEstadoNombre)
        Me.pnlEstado.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlEstado.Location = New System.Drawing.Point(0, 106)
        Me.pnlEstado.Name = "pnlEstado"
        Me.pnlEstado.Size = New System.Drawing.Size(240, 23)
        Me.pnlEstado.Visible = False
        '
        'CmbQualityStates
        '
        Me.CmbQualityStates.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.CmbQualityStates.Location = New System.Drawing.Point(80, 2)
        Me.CmbQualityStates.Name = "CmbQualityStates"
        Me.CmbQualityStates.Size = New System.Drawing.Size(157, 20)
        Me.CmbQualityStates.TabIndex = 2
        '
        'LblEstadoNombre
        '
        Me.LblEstadoNombre.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblEstadoNombre.Location = New System.Drawing.Point(20, 5)
        Me.LblEstadoNombre.Name = "LblEstadoNombre"
        Me.LblEstadoNombre.Size = New System.Drawing.Size(56, 11)
        Me.LblEstadoNombre.Text = "Estado:"
        Me.LblEstadoNombre.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.pnlEncabezado)
        Me.Panel1.Controls.Add(Me.pnlLpn)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(240, 106)
        '
        'pnlEncabezado
        '
        Me.pnlEncabezado.Controls.Add(Me.lblSku)
        Me.pnlEncabezado.Controls.Add(Me.Label6)
        Me.pnlEncabezado.Controls.Add(Me.Label4)
        Me.pnlEncabezado.Controls.Add(Me.TxtDescripcion)
        Me.pnlEncabezado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlEncabezado.Location = New System.Drawing.Point(0, 46)
        Me.pnlEncabezado.Name = "pnlEncabezado"
        Me.pnlEncabezado.Size = New System.Drawing.Size(240, 60)
        Me.pnlEncabezado.Visible = False
        '
        'lblSku
        '
        Me.lblSku.Location = New System.Drawing.Point(80, 2)
        Me.lblSku.Name = "lblSku"
        Me.lblSku.Size = New System.Drawing.Size(157, 13)
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(49, 2)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 13)
        Me.Label6.Text = "Sku:"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label4.Location = New System.Drawing.Point(12, 21)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 16)
        Me.Label4.Text = "Descripción:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TxtDescripcion
        '
        Me.TxtDescripcion.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TxtDescripcion.ForeColor = System.Drawing.SystemColors.Desktop
        Me.TxtDescripcion.Location = New System.Drawing.Point(80, 21)
        Me.TxtDescripcion.Multiline = True
        Me.TxtDescripcion.Name = "TxtDescripcion"
        Me.TxtDescripcion.ReadOnly = True
        Me.TxtDescripcion.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtDescripcion.Size = New System.Drawing.Size(157, 37)
        Me.TxtDescripcion.TabIndex = 1
        '
        'pnlLpn
        '
        Me.pnlLpn.Controls.Add(Me.BtnCodigoClear)
        Me.pnlLpn.Controls.Add(Me.Label1)
        Me.pnlLpn.Controls.Add(Me.txtSku)
        Me.pnlLpn.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlLpn.Location = New System.Drawing.Point(0, 23)
        Me.pnlLpn.Name = "pnlLpn"
        Me.pnlLpn.Size = New System.Drawing.Size(240, 23)
        '
        'BtnCodigoClear
        '
        Me.BtnCodigoClear.BackColor = System.Drawing.Color.Transparent
        Me.BtnCodigoClear.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.BtnCodigoClear.Location = New System.Drawing.Point(217, 2)
        Me.BtnCodigoClear.Name = "BtnCodigoClear"
        Me.BtnCodigoClear.Size = New System.Drawing.Size(20, 20)
        Me.BtnCodigoClear.TabIndex = 14
        Me.BtnCodigoClear.Text = "x"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(32, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 16)
        Me.Label1.Text = "Codigo:"
        '
        'txtSku
        '
        Me.txtSku.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.txtSku.Location = New System.Drawing.Point(80, 2)
        Me.txtSku.Name = "txtSku"
        Me.txtSku.Size = New System.Drawing.Size(136, 19)
        Me.txtSku.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnCrearSecuenciaLPN)
        Me.Panel2.Controls.Add(Me.txtLpn)
        Me.Panel2.Controls.Add(Me.BtnLpnClear)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(240, 23)
        '
        'btnCrearSecuenciaLPN
        '
        Me.btnCrearSecuenciaLPN.BackColor = System.Drawing.Color.Transparent
        Me.btnCrearSecuenciaLPN.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnCrearSecuenciaLPN.Location = New System.Drawing.Point(196, 1)
        Me.btnCrearSecuenciaLPN.Name = "btnCrearSecuenciaLPN"
        Me.btnCrearSecuenciaLPN.Size = New System.Drawing.Size(20, 20)
        Me.btnCrearSecuenciaLPN.TabIndex = 19
        Me.btnCrearSecuenciaLPN.Text = "G"
        '
        'txtLpn
        '
        Me.txtLpn.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.txtLpn.Location = New System.Drawing.Point(80, 2)
        Me.txtLpn.Name = "txtLpn"
        Me.txtLpn.Size = New System.Drawing.Size(114, 19)
        Me.txtLpn.TabIndex = 6
        '
        'BtnLpnClear
        '
        Me.BtnLpnClear.BackColor = System.Drawing.Color.Transparent
        Me.BtnLpnClear.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.BtnLpnClear.Location = New System.Drawing.Point(218, 1)
        Me.BtnLpnClear.Name = "BtnLpnClear"
        Me.BtnLpnClear.Size = New System.Drawing.Size(20, 20)
        Me.BtnLpnClear.TabIndex = 18
        Me.BtnLpnClear.Text = "x"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label7.Location = New System.Drawing.Point(20, 5)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(58, 13)
        Me.Label7.Text = "Lpn:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'bsResultado
        '
        Me.bsResultado.DataMember = "materiales"
        Me.bsResultado.DataSource = Me.dsConsulta
        '
        'dsConsulta
        '
        Me.dsConsulta.DataSetName = "ConsultaDataSet"
        Me.dsConsulta.Prefix = ""
        Me.dsConsulta.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'InboundOrderCreateDetailFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.PnlDetail)
        Me.Controls.Add(Me.PanelSuperior)
        Me.Menu = Me.mainMenu1
        Me.Name = "InboundOrderCreateDetailFrm"
        Me.Text = "AppName"
        Me.PanelSuperior.ResumeLayout(False)
        Me.PnlDetail.ResumeLayout(False)
        Me.pnlCantidad.ResumeLayout(False)
        Me.PnlVencimiento.ResumeLayout(False)
        Me.PnlFabricacion.ResumeLayout(False)
        Me.PnlLote.ResumeLayout(False)
        Me.pnlEstado.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.pnlEncabezado.ResumeLayout(False)
        Me.pnlLpn.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.bsResultado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelSuperior As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents LblCurrentUser As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents MitAceptar As System.Windows.Forms.MenuItem
    Friend WithEvents PnlDetail As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSku As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtCantidad As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PnlVencimiento As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtFechaVencimiento As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents PnlFabricacion As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtFechaFabricacion As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents PnlLote As System.Windows.Forms.Panel
    Friend WithEvents TxtLote As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents pnlCantidad As System.Windows.Forms.Panel
    Friend WithEvents MitAtras As System.Windows.Forms.MenuItem
    Private WithEvents bsResultado As System.Windows.Forms.BindingSource
    Friend WithEvents dsConsulta As DalvoDex.ConsultaDataSet
    Friend WithEvents pnlEstado As System.Windows.Forms.Panel
    Friend WithEvents CmbQualityStates As System.Windows.Forms.ComboBox
    Friend WithEvents LblEstadoNombre As System.Windows.Forms.Label
    Friend WithEvents lblUom As System.Windows.Forms.Label
    Friend WithEvents pnlLpn As System.Windows.Forms.Panel
    Friend WithEvents txtLpn As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents pnlEncabezado As System.Windows.Forms.Panel
    Friend WithEvents lblSku As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtDescripcion As System.Windows.Forms.TextBox
    Friend WithEvents btnCrearSecuenciaLPN As System.Windows.Forms.Button
    Friend WithEvents BtnLpnClear As System.Windows.Forms.Button
    Friend WithEvents BtnCodigoClear As System.Windows.Forms.Button
End Class
