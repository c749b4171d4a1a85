Partial Class InboundOrderLpnCodeFrm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InboundOrderLpnCodeFrm))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MitMainMenu = New System.Windows.Forms.MenuItem()
        Me.MitFinalizarTarea = New System.Windows.Forms.MenuItem()
        Me.MitCerrarLpn = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.MitAtras = New System.Windows.Forms.MenuItem()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MitAceptar = New System.Windows.Forms.MenuItem()
        Me.PanelSuperior = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.LblCurrentUser = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PnlDetail = New System.Windows.Forms.Panel()
        Me.PnlPeso = New System.Windows.Forms.Panel()
        Me.TxtPeso = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.PnlVencimiento = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtFechaVencimiento = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.PnlFabricacion = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtFechaFabricacion = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.PnlLote = New System.Windows.Forms.Panel()
        Me.TxtLote = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.pnlEstado = New System.Windows.Forms.Panel()
        Me.CmbQualityStates = New System.Windows.Forms.ComboBox()
        Me.LblEstadoNombre = New System.Windows.Forms.Label()
        Me.pnlAltQty = New System.Windows.Forms.Panel()
        Me.PnlUnidadSecundaria = New System.Windows.Forms.Panel()
        Me.LblAltUom = New System.Windows.Forms.Label()
        Me.txtAltQty = New System.Windows.Forms.TextBox()
        Me.PnlEncabezadoMaterial = New System.Windows.Forms.Panel()
        Me.btnPanelAltQty = New System.Windows.Forms.Button()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.LblUoM = New System.Windows.Forms.Label()
        Me.txtInboundQty = New System.Windows.Forms.TextBox()
        Me.LblCantidad = New System.Windows.Forms.Label()
        Me.LblSku = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtDescripcion = New System.Windows.Forms.TextBox()
        Me.LnkCantidad = New System.Windows.Forms.LinkLabel()
        Me.PnlLpn = New System.Windows.Forms.Panel()
        Me.btnFindLpnItems = New System.Windows.Forms.Button()
        Me.btnCrearSecuenciaLPN = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.BtnCodigoClear = New System.Windows.Forms.Button()
        Me.TxtCodigo = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnLpnClear = New System.Windows.Forms.Button()
        Me.TxtLpn = New System.Windows.Forms.TextBox()
        Me.LblLpn = New System.Windows.Forms.Label()
        Me.PnlEnBlanco = New System.Windows.Forms.Panel()
        Me.pnlItems = New System.Windows.Forms.Panel()
        Me.lvItems = New System.Windows.Forms.ListView()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnPrinterLabels = New System.Windows.Forms.Button()
        Me.btnSelectItems = New System.Windows.Forms.Button()
        Me.btnCancelItems = New System.Windows.Forms.Button()
        Me.pnlEnregistreQuantite = New System.Windows.Forms.Panel()
        Me.txtQuantiteSku = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnAnulerImprimer = New System.Windows.Forms.Button()
        Me.btnImprimer = New System.Windows.Forms.Button()
        Me.txtQuantiteImprimer = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtSkuImprimer = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PanelSuperior.SuspendLayout()
        Me.PnlDetail.SuspendLayout()
        Me.PnlPeso.SuspendLayout()
        Me.PnlVencimiento.SuspendLayout()
        Me.PnlFabricacion.SuspendLayout()
        Me.PnlLote.SuspendLayout()
        Me.pnlEstado.SuspendLayout()
        Me.pnlAltQty.SuspendLayout()
        Me.PnlUnidadSecundaria.SuspendLayout()
        Me.PnlEncabezadoMaterial.SuspendLayout()
        Me.PnlLpn.SuspendLayout()
        Me.pnlItems.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.pnlEnregistreQuantite.SuspendLayout()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MitMainMenu)
        Me.mainMenu1.MenuItems.Add(Me.MitAceptar)
        '
        'MitMainMenu
        '
        Me.MitMainMenu.MenuItems.Add(Me.MitFinalizarTarea)
        Me.MitMainMenu.MenuItems.Add(Me.MitCerrarLpn)
        Me.MitMainMenu.MenuItems.Add(Me.MenuItem2)
        Me.MitMainMenu.MenuItems.Add(Me.MitAtras)
        Me.MitMainMenu.MenuItems.Add(Me.MenuItem1)
        Me.MitMainMenu.Text = "    Menu    "
        '
        'MitFinalizarTarea
        '
        Me.MitFinalizarTarea.Text = "Finalizar Tarea"
        '
        'MitCerrarLpn
        '
        Me.MitCerrarLpn.Text = "Cerrar Lpn"
        '
        'MenuItem2
        '
        Me.MenuItem2.Text = "-"
        '
        'MitAtras
        '
        Me.MitAtras.Text = "Atras"
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "Lectura de Codigos"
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
        Me.PnlDetail.Controls.Add(Me.PnlPeso)
        Me.PnlDetail.Controls.Add(Me.PnlVencimiento)
        Me.PnlDetail.Controls.Add(Me.PnlFabricacion)
        Me.PnlDetail.Controls.Add(Me.PnlLote)
        Me.PnlDetail.Controls.Add(Me.pnlEstado)
        Me.PnlDetail.Controls.Add(Me.pnlAltQty)
        Me.PnlDetail.Controls.Add(Me.PnlEncabezadoMaterial)
        Me.PnlDetail.Controls.Add(Me.PnlLpn)
        Me.PnlDetail.Controls.Add(Me.PnlEnBlanco)
        Me.PnlDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlDetail.Location = New System.Drawing.Point(0, 30)
        Me.PnlDetail.Name = "PnlDetail"
        Me.PnlDetail.Size = New System.Drawing.Size(240, 238)
        '
        'PnlPeso
        '
        Me.PnlPeso.Controls.Add(Me.TxtPeso)
        Me.PnlPeso.Controls.Add(Me.Label13)
        Me.PnlPeso.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlPeso.Location = New System.Drawing.Point(0, 238)
        Me.PnlPeso.Name = "PnlPeso"
        Me.PnlPeso.Size = New System.Drawing.Size(227, 23)
        Me.PnlPeso.Visible = False
        '
        'TxtPeso
        '
        Me.TxtPeso.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TxtPeso.Location = New System.Drawing.Point(80, 2)
        Me.TxtPeso.Name = "TxtPeso"
        Me.TxtPeso.Size = New System.Drawing.Size(143, 19)
        Me.TxtPeso.TabIndex = 8
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label13.Location = New System.Drawing.Point(19, 5)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(56, 11)
        Me.Label13.Text = "Peso:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlVencimiento
        '
        Me.PnlVencimiento.Controls.Add(Me.Label5)
        Me.PnlVencimiento.Controls.Add(Me.TxtFechaVencimiento)
        Me.PnlVencimiento.Controls.Add(Me.Label12)
        Me.PnlVencimiento.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlVencimiento.Location = New System.Drawing.Point(0, 215)
        Me.PnlVencimiento.Name = "PnlVencimiento"
        Me.PnlVencimiento.Size = New System.Drawing.Size(227, 23)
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
        Me.TxtFechaVencimiento.TabIndex = 7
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
        Me.PnlFabricacion.Controls.Add(Me.Label1)
        Me.PnlFabricacion.Controls.Add(Me.TxtFechaFabricacion)
        Me.PnlFabricacion.Controls.Add(Me.Label11)
        Me.PnlFabricacion.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlFabricacion.Location = New System.Drawing.Point(0, 192)
        Me.PnlFabricacion.Name = "PnlFabricacion"
        Me.PnlFabricacion.Size = New System.Drawing.Size(227, 23)
        Me.PnlFabricacion.Visible = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label1.Location = New System.Drawing.Point(151, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 16)
        Me.Label1.Text = "dd/MM/yyyy"
        '
        'TxtFechaFabricacion
        '
        Me.TxtFechaFabricacion.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TxtFechaFabricacion.Location = New System.Drawing.Point(80, 2)
        Me.TxtFechaFabricacion.MaxLength = 10
        Me.TxtFechaFabricacion.Name = "TxtFechaFabricacion"
        Me.TxtFechaFabricacion.Size = New System.Drawing.Size(70, 19)
        Me.TxtFechaFabricacion.TabIndex = 6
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
        Me.PnlLote.Location = New System.Drawing.Point(0, 169)
        Me.PnlLote.Name = "PnlLote"
        Me.PnlLote.Size = New System.Drawing.Size(227, 23)
        Me.PnlLote.Visible = False
        '
        'TxtLote
        '
        Me.TxtLote.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TxtLote.Location = New System.Drawing.Point(80, 2)
        Me.TxtLote.Name = "TxtLote"
        Me.TxtLote.Size = New System.Drawing.Size(143, 19)
        Me.TxtLote.TabIndex = 5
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
        Me.pnlEstado.Location = New System.Drawing.Point(0, 146)
        Me.pnlEstado.Name = "pnlEstado"
        Me.pnlEstado.Size = New System.Drawing.Size(227, 23)
        Me.pnlEstado.Visible = False
        '
        'CmbQualityStates
        '
        Me.CmbQualityStates.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.CmbQualityStates.Location = New System.Drawing.Point(80, 2)
        Me.CmbQualityStates.Name = "CmbQualityStates"
        Me.CmbQualityStates.Size = New System.Drawing.Size(143, 20)
        Me.CmbQualityStates.TabIndex = 3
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
        'pnlAltQty
        '
        Me.pnlAltQty.Controls.Add(Me.PnlUnidadSecundaria)
        Me.pnlAltQty.Controls.Add(Me.txtAltQty)
        Me.pnlAltQty.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlAltQty.Location = New System.Drawing.Point(0, 124)
        Me.pnlAltQty.Name = "pnlAltQty"
        Me.pnlAltQty.Size = New System.Drawing.Size(227, 22)
        Me.pnlAltQty.Visible = False
        '
        'PnlUnidadSecundaria
        '
        Me.PnlUnidadSecundaria.Controls.Add(Me.LblAltUom)
        Me.PnlUnidadSecundaria.Location = New System.Drawing.Point(130, 6)
        Me.PnlUnidadSecundaria.Name = "PnlUnidadSecundaria"
        Me.PnlUnidadSecundaria.Size = New System.Drawing.Size(93, 14)
        '
        'LblAltUom
        '
        Me.LblAltUom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblAltUom.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblAltUom.Location = New System.Drawing.Point(0, 0)
        Me.LblAltUom.Name = "LblAltUom"
        Me.LblAltUom.Size = New System.Drawing.Size(93, 14)
        Me.LblAltUom.Text = "4 Cj X 12"
        '
        'txtAltQty
        '
        Me.txtAltQty.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.txtAltQty.Location = New System.Drawing.Point(80, 2)
        Me.txtAltQty.Name = "txtAltQty"
        Me.txtAltQty.Size = New System.Drawing.Size(49, 19)
        Me.txtAltQty.TabIndex = 10
        '
        'PnlEncabezadoMaterial
        '
        Me.PnlEncabezadoMaterial.Controls.Add(Me.btnPanelAltQty)
        Me.PnlEncabezadoMaterial.Controls.Add(Me.Panel6)
        Me.PnlEncabezadoMaterial.Controls.Add(Me.LblUoM)
        Me.PnlEncabezadoMaterial.Controls.Add(Me.txtInboundQty)
        Me.PnlEncabezadoMaterial.Controls.Add(Me.LblCantidad)
        Me.PnlEncabezadoMaterial.Controls.Add(Me.LblSku)
        Me.PnlEncabezadoMaterial.Controls.Add(Me.Label4)
        Me.PnlEncabezadoMaterial.Controls.Add(Me.Label3)
        Me.PnlEncabezadoMaterial.Controls.Add(Me.TxtDescripcion)
        Me.PnlEncabezadoMaterial.Controls.Add(Me.LnkCantidad)
        Me.PnlEncabezadoMaterial.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlEncabezadoMaterial.Location = New System.Drawing.Point(0, 51)
        Me.PnlEncabezadoMaterial.Name = "PnlEncabezadoMaterial"
        Me.PnlEncabezadoMaterial.Size = New System.Drawing.Size(227, 73)
        Me.PnlEncabezadoMaterial.Visible = False
        '
        'btnPanelAltQty
        '
        Me.btnPanelAltQty.Location = New System.Drawing.Point(0, 50)
        Me.btnPanelAltQty.Name = "btnPanelAltQty"
        Me.btnPanelAltQty.Size = New System.Drawing.Size(10, 21)
        Me.btnPanelAltQty.TabIndex = 20
        '
        'Panel6
        '
        Me.Panel6.Location = New System.Drawing.Point(229, 56)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(100, 158)
        '
        'LblUoM
        '
        Me.LblUoM.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblUoM.Location = New System.Drawing.Point(130, 55)
        Me.LblUoM.Name = "LblUoM"
        Me.LblUoM.Size = New System.Drawing.Size(93, 11)
        Me.LblUoM.Text = "UND"
        '
        'txtInboundQty
        '
        Me.txtInboundQty.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.txtInboundQty.Location = New System.Drawing.Point(80, 52)
        Me.txtInboundQty.Name = "txtInboundQty"
        Me.txtInboundQty.Size = New System.Drawing.Size(49, 19)
        Me.txtInboundQty.TabIndex = 4
        '
        'LblCantidad
        '
        Me.LblCantidad.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblCantidad.Location = New System.Drawing.Point(22, 53)
        Me.LblCantidad.Name = "LblCantidad"
        Me.LblCantidad.Size = New System.Drawing.Size(56, 14)
        Me.LblCantidad.Text = "Cantidad:"
        Me.LblCantidad.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblSku
        '
        Me.LblSku.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblSku.Location = New System.Drawing.Point(80, 0)
        Me.LblSku.Name = "LblSku"
        Me.LblSku.Size = New System.Drawing.Size(140, 12)
        Me.LblSku.Text = "2313423"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label4.Location = New System.Drawing.Point(12, 14)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 16)
        Me.Label4.Text = "Descripción:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label3.Location = New System.Drawing.Point(22, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 11)
        Me.Label3.Text = "Sku:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TxtDescripcion
        '
        Me.TxtDescripcion.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TxtDescripcion.ForeColor = System.Drawing.SystemColors.Desktop
        Me.TxtDescripcion.Location = New System.Drawing.Point(80, 14)
        Me.TxtDescripcion.Multiline = True
        Me.TxtDescripcion.Name = "TxtDescripcion"
        Me.TxtDescripcion.ReadOnly = True
        Me.TxtDescripcion.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtDescripcion.Size = New System.Drawing.Size(143, 37)
        Me.TxtDescripcion.TabIndex = 3
        '
        'LnkCantidad
        '
        Me.LnkCantidad.Location = New System.Drawing.Point(19, 53)
        Me.LnkCantidad.Name = "LnkCantidad"
        Me.LnkCantidad.Size = New System.Drawing.Size(59, 14)
        Me.LnkCantidad.TabIndex = 9
        Me.LnkCantidad.Text = "Cantidad:"
        Me.LnkCantidad.Visible = False
        '
        'PnlLpn
        '
        Me.PnlLpn.Controls.Add(Me.btnFindLpnItems)
        Me.PnlLpn.Controls.Add(Me.btnCrearSecuenciaLPN)
        Me.PnlLpn.Controls.Add(Me.Panel2)
        Me.PnlLpn.Controls.Add(Me.BtnCodigoClear)
        Me.PnlLpn.Controls.Add(Me.TxtCodigo)
        Me.PnlLpn.Controls.Add(Me.Label2)
        Me.PnlLpn.Controls.Add(Me.Panel1)
        Me.PnlLpn.Controls.Add(Me.BtnLpnClear)
        Me.PnlLpn.Controls.Add(Me.TxtLpn)
        Me.PnlLpn.Controls.Add(Me.LblLpn)
        Me.PnlLpn.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlLpn.Location = New System.Drawing.Point(0, 0)
        Me.PnlLpn.Name = "PnlLpn"
        Me.PnlLpn.Size = New System.Drawing.Size(227, 51)
        '
        'btnFindLpnItems
        '
        Me.btnFindLpnItems.BackColor = System.Drawing.Color.Transparent
        Me.btnFindLpnItems.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnFindLpnItems.Location = New System.Drawing.Point(195, 27)
        Me.btnFindLpnItems.Name = "btnFindLpnItems"
        Me.btnFindLpnItems.Size = New System.Drawing.Size(20, 20)
        Me.btnFindLpnItems.TabIndex = 22
        Me.btnFindLpnItems.Text = "*"
        '
        'btnCrearSecuenciaLPN
        '
        Me.btnCrearSecuenciaLPN.BackColor = System.Drawing.Color.Transparent
        Me.btnCrearSecuenciaLPN.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnCrearSecuenciaLPN.Location = New System.Drawing.Point(195, 2)
        Me.btnCrearSecuenciaLPN.Name = "btnCrearSecuenciaLPN"
        Me.btnCrearSecuenciaLPN.Size = New System.Drawing.Size(20, 20)
        Me.btnCrearSecuenciaLPN.TabIndex = 17
        Me.btnCrearSecuenciaLPN.Text = "G"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Location = New System.Drawing.Point(80, 48)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(159, 1)
        '
        'BtnCodigoClear
        '
        Me.BtnCodigoClear.BackColor = System.Drawing.Color.Transparent
        Me.BtnCodigoClear.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.BtnCodigoClear.Location = New System.Drawing.Point(217, 27)
        Me.BtnCodigoClear.Name = "BtnCodigoClear"
        Me.BtnCodigoClear.Size = New System.Drawing.Size(20, 20)
        Me.BtnCodigoClear.TabIndex = 13
        Me.BtnCodigoClear.Text = "x"
        '
        'TxtCodigo
        '
        Me.TxtCodigo.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TxtCodigo.Location = New System.Drawing.Point(80, 27)
        Me.TxtCodigo.Name = "TxtCodigo"
        Me.TxtCodigo.Size = New System.Drawing.Size(114, 19)
        Me.TxtCodigo.TabIndex = 2
        Me.TxtCodigo.Text = "(370)060(240)76223003914300(10)CC18911262"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label2.Location = New System.Drawing.Point(11, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 16)
        Me.Label2.Text = "Código:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Location = New System.Drawing.Point(0, 24)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(240, 1)
        '
        'BtnLpnClear
        '
        Me.BtnLpnClear.BackColor = System.Drawing.Color.Transparent
        Me.BtnLpnClear.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.BtnLpnClear.Location = New System.Drawing.Point(217, 2)
        Me.BtnLpnClear.Name = "BtnLpnClear"
        Me.BtnLpnClear.Size = New System.Drawing.Size(20, 20)
        Me.BtnLpnClear.TabIndex = 9
        Me.BtnLpnClear.Text = "x"
        '
        'TxtLpn
        '
        Me.TxtLpn.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TxtLpn.Location = New System.Drawing.Point(80, 2)
        Me.TxtLpn.Name = "TxtLpn"
        Me.TxtLpn.Size = New System.Drawing.Size(114, 19)
        Me.TxtLpn.TabIndex = 1
        '
        'LblLpn
        '
        Me.LblLpn.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblLpn.Location = New System.Drawing.Point(10, 5)
        Me.LblLpn.Name = "LblLpn"
        Me.LblLpn.Size = New System.Drawing.Size(68, 16)
        Me.LblLpn.Text = "LPN:"
        Me.LblLpn.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlEnBlanco
        '
        Me.PnlEnBlanco.Location = New System.Drawing.Point(-24, 200)
        Me.PnlEnBlanco.Name = "PnlEnBlanco"
        Me.PnlEnBlanco.Size = New System.Drawing.Size(28, 236)
        Me.PnlEnBlanco.Visible = False
        '
        'pnlItems
        '
        Me.pnlItems.Controls.Add(Me.lvItems)
        Me.pnlItems.Controls.Add(Me.Panel4)
        Me.pnlItems.Location = New System.Drawing.Point(0, 55)
        Me.pnlItems.Name = "pnlItems"
        Me.pnlItems.Size = New System.Drawing.Size(239, 211)
        Me.pnlItems.Visible = False
        '
        'lvItems
        '
        Me.lvItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvItems.FullRowSelect = True
        Me.lvItems.Location = New System.Drawing.Point(0, 0)
        Me.lvItems.Name = "lvItems"
        Me.lvItems.Size = New System.Drawing.Size(239, 186)
        Me.lvItems.TabIndex = 22
        Me.lvItems.View = System.Windows.Forms.View.Details
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.btnPrinterLabels)
        Me.Panel4.Controls.Add(Me.btnSelectItems)
        Me.Panel4.Controls.Add(Me.btnCancelItems)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 186)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(239, 25)
        '
        'btnPrinterLabels
        '
        Me.btnPrinterLabels.Location = New System.Drawing.Point(3, 3)
        Me.btnPrinterLabels.Name = "btnPrinterLabels"
        Me.btnPrinterLabels.Size = New System.Drawing.Size(77, 20)
        Me.btnPrinterLabels.TabIndex = 3
        Me.btnPrinterLabels.Text = "Imprimir"
        '
        'btnSelectItems
        '
        Me.btnSelectItems.Location = New System.Drawing.Point(83, 3)
        Me.btnSelectItems.Name = "btnSelectItems"
        Me.btnSelectItems.Size = New System.Drawing.Size(78, 20)
        Me.btnSelectItems.TabIndex = 1
        Me.btnSelectItems.Text = "Seleccionar"
        '
        'btnCancelItems
        '
        Me.btnCancelItems.Location = New System.Drawing.Point(164, 3)
        Me.btnCancelItems.Name = "btnCancelItems"
        Me.btnCancelItems.Size = New System.Drawing.Size(72, 20)
        Me.btnCancelItems.TabIndex = 0
        Me.btnCancelItems.Text = "Cancelar"
        '
        'pnlEnregistreQuantite
        '
        Me.pnlEnregistreQuantite.Controls.Add(Me.txtQuantiteSku)
        Me.pnlEnregistreQuantite.Controls.Add(Me.Label8)
        Me.pnlEnregistreQuantite.Controls.Add(Me.btnAnulerImprimer)
        Me.pnlEnregistreQuantite.Controls.Add(Me.btnImprimer)
        Me.pnlEnregistreQuantite.Controls.Add(Me.txtQuantiteImprimer)
        Me.pnlEnregistreQuantite.Controls.Add(Me.Label7)
        Me.pnlEnregistreQuantite.Controls.Add(Me.txtSkuImprimer)
        Me.pnlEnregistreQuantite.Controls.Add(Me.Label6)
        Me.pnlEnregistreQuantite.Location = New System.Drawing.Point(0, 55)
        Me.pnlEnregistreQuantite.Name = "pnlEnregistreQuantite"
        Me.pnlEnregistreQuantite.Size = New System.Drawing.Size(239, 211)
        '
        'txtQuantiteSku
        '
        Me.txtQuantiteSku.BackColor = System.Drawing.Color.White
        Me.txtQuantiteSku.Location = New System.Drawing.Point(80, 27)
        Me.txtQuantiteSku.Name = "txtQuantiteSku"
        Me.txtQuantiteSku.ReadOnly = True
        Me.txtQuantiteSku.Size = New System.Drawing.Size(135, 21)
        Me.txtQuantiteSku.TabIndex = 10
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(3, 29)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(77, 17)
        Me.Label8.Text = "Cantidad Sku:"
        '
        'btnAnulerImprimer
        '
        Me.btnAnulerImprimer.Location = New System.Drawing.Point(150, 76)
        Me.btnAnulerImprimer.Name = "btnAnulerImprimer"
        Me.btnAnulerImprimer.Size = New System.Drawing.Size(65, 20)
        Me.btnAnulerImprimer.TabIndex = 6
        Me.btnAnulerImprimer.Text = "Cancelar"
        '
        'btnImprimer
        '
        Me.btnImprimer.Location = New System.Drawing.Point(80, 76)
        Me.btnImprimer.Name = "btnImprimer"
        Me.btnImprimer.Size = New System.Drawing.Size(67, 20)
        Me.btnImprimer.TabIndex = 5
        Me.btnImprimer.Text = "Imprimir"
        '
        'txtQuantiteImprimer
        '
        Me.txtQuantiteImprimer.BackColor = System.Drawing.SystemColors.Info
        Me.txtQuantiteImprimer.Location = New System.Drawing.Point(80, 51)
        Me.txtQuantiteImprimer.Name = "txtQuantiteImprimer"
        Me.txtQuantiteImprimer.Size = New System.Drawing.Size(135, 21)
        Me.txtQuantiteImprimer.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(22, 53)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(58, 17)
        Me.Label7.Text = "Cantidad:"
        '
        'txtSkuImprimer
        '
        Me.txtSkuImprimer.BackColor = System.Drawing.Color.White
        Me.txtSkuImprimer.Location = New System.Drawing.Point(80, 3)
        Me.txtSkuImprimer.Name = "txtSkuImprimer"
        Me.txtSkuImprimer.ReadOnly = True
        Me.txtSkuImprimer.Size = New System.Drawing.Size(135, 21)
        Me.txtSkuImprimer.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(50, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 17)
        Me.Label6.Text = "Sku:"
        '
        'InboundOrderLpnCodeFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.PnlDetail)
        Me.Controls.Add(Me.PanelSuperior)
        Me.Controls.Add(Me.pnlItems)
        Me.Controls.Add(Me.pnlEnregistreQuantite)
        Me.Menu = Me.mainMenu1
        Me.Name = "InboundOrderLpnCodeFrm"
        Me.Text = "AppName"
        Me.PanelSuperior.ResumeLayout(False)
        Me.PnlDetail.ResumeLayout(False)
        Me.PnlPeso.ResumeLayout(False)
        Me.PnlVencimiento.ResumeLayout(False)
        Me.PnlFabricacion.ResumeLayout(False)
        Me.PnlLote.ResumeLayout(False)
        Me.pnlEstado.ResumeLayout(False)
        Me.pnlAltQty.ResumeLayout(False)
        Me.PnlUnidadSecundaria.ResumeLayout(False)
        Me.PnlEncabezadoMaterial.ResumeLayout(False)
        Me.PnlLpn.ResumeLayout(False)
        Me.pnlItems.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.pnlEnregistreQuantite.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
