Partial Class InventoryTask3Frm
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.mainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MitMainMenu = New System.Windows.Forms.MenuItem()
        Me.MitVerDetalle = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.MitAtras = New System.Windows.Forms.MenuItem()
        Me.MitScanCodes = New System.Windows.Forms.MenuItem()
        Me.MitAceptar = New System.Windows.Forms.MenuItem()
        Me.PanelSuperior = New System.Windows.Forms.Panel()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.LblCurrentUser = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PnlLpn = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.TxtCodigo = New System.Windows.Forms.TextBox()
        Me.BtnCodigoClear = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.BtnLpnClear = New System.Windows.Forms.Button()
        Me.TxtLpn = New System.Windows.Forms.TextBox()
        Me.btnCrearSecuenciaLPN = New System.Windows.Forms.Button()
        Me.LblLpn = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.BtnLocationSelect = New System.Windows.Forms.Button()
        Me.btnUbicacionClear = New System.Windows.Forms.Button()
        Me.btnBuscarUbicacion = New System.Windows.Forms.Button()
        Me.TxtUbicacion = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PnlDetail = New System.Windows.Forms.Panel()
        Me.PnlPeso = New System.Windows.Forms.Panel()
        Me.TxtPeso = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.PnlEnBlanco = New System.Windows.Forms.Panel()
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
        Me.PnlEncabezadoMaterial = New System.Windows.Forms.Panel()
        Me.btnPanelAltQty = New System.Windows.Forms.Button()
        Me.LblUom = New System.Windows.Forms.Label()
        Me.txtQty = New System.Windows.Forms.TextBox()
        Me.LblCantidad = New System.Windows.Forms.Label()
        Me.LblSku = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtDescripcion = New System.Windows.Forms.TextBox()
        Me.LnkCantidad = New System.Windows.Forms.LinkLabel()
        Me.pnlAltQty = New System.Windows.Forms.Panel()
        Me.PnlUnidadSecundaria = New System.Windows.Forms.Panel()
        Me.LblAltUom = New System.Windows.Forms.Label()
        Me.txtAltQty = New System.Windows.Forms.TextBox()
        Me.pnlEstado = New System.Windows.Forms.Panel()
        Me.CmbQualityStates = New System.Windows.Forms.ComboBox()
        Me.LblEstadoNombre = New System.Windows.Forms.Label()
        Me.PanelSuperior.SuspendLayout()
        Me.PnlLpn.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.PnlDetail.SuspendLayout()
        Me.PnlPeso.SuspendLayout()
        Me.PnlVencimiento.SuspendLayout()
        Me.PnlFabricacion.SuspendLayout()
        Me.PnlLote.SuspendLayout()
        Me.PnlEncabezadoMaterial.SuspendLayout()
        Me.pnlAltQty.SuspendLayout()
        Me.PnlUnidadSecundaria.SuspendLayout()
        Me.pnlEstado.SuspendLayout()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MitMainMenu)
        Me.mainMenu1.MenuItems.Add(Me.MitAceptar)
        '
        'MitMainMenu
        '
        Me.MitMainMenu.MenuItems.Add(Me.MitVerDetalle)
        Me.MitMainMenu.MenuItems.Add(Me.MitScanCodes)
        Me.MitMainMenu.MenuItems.Add(Me.MenuItem2)
        Me.MitMainMenu.MenuItems.Add(Me.MitAtras)
        Me.MitMainMenu.Text = "    Menu    "
        '
        'MitVerDetalle
        '
        Me.MitVerDetalle.Text = "Ver Detalle"
        '
        'MenuItem2
        '
        Me.MenuItem2.Text = "-"
        '
        'MitAtras
        '
        Me.MitAtras.Text = "Atras"
        '
        'MitScanCodes
        '
        Me.MitScanCodes.Text = "Lectura de codigos"
        '
        'MitAceptar
        '
        Me.MitAceptar.Text = "    Aceptar    "
        '
        'PanelSuperior
        '
        Me.PanelSuperior.BackColor = System.Drawing.Color.White
        Me.PanelSuperior.Controls.Add(Me.LblTitle)
        Me.PanelSuperior.Controls.Add(Me.LblCurrentUser)
        Me.PanelSuperior.Controls.Add(Me.Label9)
        Me.PanelSuperior.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSuperior.Location = New System.Drawing.Point(0, 0)
        Me.PanelSuperior.Name = "PanelSuperior"
        Me.PanelSuperior.Size = New System.Drawing.Size(240, 18)
        '
        'LblTitle
        '
        Me.LblTitle.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblTitle.ForeColor = System.Drawing.Color.RoyalBlue
        Me.LblTitle.Location = New System.Drawing.Point(1, 0)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(128, 14)
        Me.LblTitle.Text = "Title"
        '
        'LblCurrentUser
        '
        Me.LblCurrentUser.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblCurrentUser.ForeColor = System.Drawing.Color.Gray
        Me.LblCurrentUser.Location = New System.Drawing.Point(151, 1)
        Me.LblCurrentUser.Name = "LblCurrentUser"
        Me.LblCurrentUser.Size = New System.Drawing.Size(86, 13)
        Me.LblCurrentUser.Text = "User"
        Me.LblCurrentUser.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label9
        '
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.Location = New System.Drawing.Point(0, 2)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(240, 16)
        Me.Label9.Text = "__________________________________"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PnlLpn
        '
        Me.PnlLpn.Controls.Add(Me.Panel7)
        Me.PnlLpn.Controls.Add(Me.Panel5)
        Me.PnlLpn.Controls.Add(Me.Panel3)
        Me.PnlLpn.Controls.Add(Me.Panel1)
        Me.PnlLpn.Controls.Add(Me.Panel4)
        Me.PnlLpn.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlLpn.Location = New System.Drawing.Point(0, 18)
        Me.PnlLpn.Name = "PnlLpn"
        Me.PnlLpn.Size = New System.Drawing.Size(240, 60)
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.TxtCodigo)
        Me.Panel7.Controls.Add(Me.BtnCodigoClear)
        Me.Panel7.Controls.Add(Me.Label2)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(0, 40)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(240, 22)
        '
        'TxtCodigo
        '
        Me.TxtCodigo.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TxtCodigo.Location = New System.Drawing.Point(80, 0)
        Me.TxtCodigo.Name = "TxtCodigo"
        Me.TxtCodigo.Size = New System.Drawing.Size(136, 19)
        Me.TxtCodigo.TabIndex = 3
        Me.TxtCodigo.Text = "(370)060(240)76223003914300(10)CC18911262"
        '
        'BtnCodigoClear
        '
        Me.BtnCodigoClear.BackColor = System.Drawing.Color.Transparent
        Me.BtnCodigoClear.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.BtnCodigoClear.Location = New System.Drawing.Point(218, 0)
        Me.BtnCodigoClear.Name = "BtnCodigoClear"
        Me.BtnCodigoClear.Size = New System.Drawing.Size(20, 20)
        Me.BtnCodigoClear.TabIndex = 13
        Me.BtnCodigoClear.Text = "x"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label2.Location = New System.Drawing.Point(11, 2)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 16)
        Me.Label2.Text = "Código:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Black
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 39)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(240, 1)
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.BtnLpnClear)
        Me.Panel3.Controls.Add(Me.TxtLpn)
        Me.Panel3.Controls.Add(Me.btnCrearSecuenciaLPN)
        Me.Panel3.Controls.Add(Me.LblLpn)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 20)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(240, 19)
        '
        'BtnLpnClear
        '
        Me.BtnLpnClear.BackColor = System.Drawing.Color.Transparent
        Me.BtnLpnClear.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.BtnLpnClear.Location = New System.Drawing.Point(217, 1)
        Me.BtnLpnClear.Name = "BtnLpnClear"
        Me.BtnLpnClear.Size = New System.Drawing.Size(20, 20)
        Me.BtnLpnClear.TabIndex = 9
        Me.BtnLpnClear.Text = "x"
        '
        'TxtLpn
        '
        Me.TxtLpn.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TxtLpn.Location = New System.Drawing.Point(80, 1)
        Me.TxtLpn.Name = "TxtLpn"
        Me.TxtLpn.Size = New System.Drawing.Size(114, 19)
        Me.TxtLpn.TabIndex = 2
        '
        'btnCrearSecuenciaLPN
        '
        Me.btnCrearSecuenciaLPN.BackColor = System.Drawing.Color.Transparent
        Me.btnCrearSecuenciaLPN.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnCrearSecuenciaLPN.Location = New System.Drawing.Point(195, 1)
        Me.btnCrearSecuenciaLPN.Name = "btnCrearSecuenciaLPN"
        Me.btnCrearSecuenciaLPN.Size = New System.Drawing.Size(20, 20)
        Me.btnCrearSecuenciaLPN.TabIndex = 17
        Me.btnCrearSecuenciaLPN.Text = "G"
        '
        'LblLpn
        '
        Me.LblLpn.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblLpn.Location = New System.Drawing.Point(10, 2)
        Me.LblLpn.Name = "LblLpn"
        Me.LblLpn.Size = New System.Drawing.Size(68, 16)
        Me.LblLpn.Text = "LPN:"
        Me.LblLpn.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 19)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(240, 1)
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.BtnLocationSelect)
        Me.Panel4.Controls.Add(Me.btnUbicacionClear)
        Me.Panel4.Controls.Add(Me.btnBuscarUbicacion)
        Me.Panel4.Controls.Add(Me.TxtUbicacion)
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(240, 19)
        '
        'BtnLocationSelect
        '
        Me.BtnLocationSelect.BackColor = System.Drawing.Color.Transparent
        Me.BtnLocationSelect.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.BtnLocationSelect.Location = New System.Drawing.Point(173, 0)
        Me.BtnLocationSelect.Name = "BtnLocationSelect"
        Me.BtnLocationSelect.Size = New System.Drawing.Size(20, 20)
        Me.BtnLocationSelect.TabIndex = 21
        Me.BtnLocationSelect.Text = "..."
        '
        'btnUbicacionClear
        '
        Me.btnUbicacionClear.BackColor = System.Drawing.Color.Transparent
        Me.btnUbicacionClear.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnUbicacionClear.Location = New System.Drawing.Point(217, 0)
        Me.btnUbicacionClear.Name = "btnUbicacionClear"
        Me.btnUbicacionClear.Size = New System.Drawing.Size(20, 20)
        Me.btnUbicacionClear.TabIndex = 18
        Me.btnUbicacionClear.Text = "x"
        '
        'btnBuscarUbicacion
        '
        Me.btnBuscarUbicacion.BackColor = System.Drawing.Color.Transparent
        Me.btnBuscarUbicacion.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnBuscarUbicacion.Location = New System.Drawing.Point(195, 0)
        Me.btnBuscarUbicacion.Name = "btnBuscarUbicacion"
        Me.btnBuscarUbicacion.Size = New System.Drawing.Size(20, 20)
        Me.btnBuscarUbicacion.TabIndex = 19
        Me.btnBuscarUbicacion.Text = "S"
        '
        'TxtUbicacion
        '
        Me.TxtUbicacion.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TxtUbicacion.Location = New System.Drawing.Point(80, 0)
        Me.TxtUbicacion.Name = "TxtUbicacion"
        Me.TxtUbicacion.ReadOnly = True
        Me.TxtUbicacion.Size = New System.Drawing.Size(92, 19)
        Me.TxtUbicacion.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label6.Location = New System.Drawing.Point(11, 1)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(68, 16)
        Me.Label6.Text = "Ubicación:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlDetail
        '
        Me.PnlDetail.AutoScroll = True
        Me.PnlDetail.Controls.Add(Me.PnlPeso)
        Me.PnlDetail.Controls.Add(Me.PnlEnBlanco)
        Me.PnlDetail.Controls.Add(Me.PnlVencimiento)
        Me.PnlDetail.Controls.Add(Me.PnlFabricacion)
        Me.PnlDetail.Controls.Add(Me.PnlLote)
        Me.PnlDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlDetail.Location = New System.Drawing.Point(0, 191)
        Me.PnlDetail.Name = "PnlDetail"
        Me.PnlDetail.Size = New System.Drawing.Size(240, 75)
        '
        'PnlPeso
        '
        Me.PnlPeso.Controls.Add(Me.TxtPeso)
        Me.PnlPeso.Controls.Add(Me.Label13)
        Me.PnlPeso.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlPeso.Location = New System.Drawing.Point(0, 69)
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
        'PnlEnBlanco
        '
        Me.PnlEnBlanco.Location = New System.Drawing.Point(-24, 200)
        Me.PnlEnBlanco.Name = "PnlEnBlanco"
        Me.PnlEnBlanco.Size = New System.Drawing.Size(28, 236)
        Me.PnlEnBlanco.Visible = False
        '
        'PnlVencimiento
        '
        Me.PnlVencimiento.Controls.Add(Me.Label5)
        Me.PnlVencimiento.Controls.Add(Me.TxtFechaVencimiento)
        Me.PnlVencimiento.Controls.Add(Me.Label12)
        Me.PnlVencimiento.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlVencimiento.Location = New System.Drawing.Point(0, 46)
        Me.PnlVencimiento.Name = "PnlVencimiento"
        Me.PnlVencimiento.Size = New System.Drawing.Size(227, 23)
        Me.PnlVencimiento.Visible = False
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label5.Location = New System.Drawing.Point(151, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(69, 20)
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
        Me.PnlFabricacion.Location = New System.Drawing.Point(0, 23)
        Me.PnlFabricacion.Name = "PnlFabricacion"
        Me.PnlFabricacion.Size = New System.Drawing.Size(227, 23)
        Me.PnlFabricacion.Visible = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label1.Location = New System.Drawing.Point(151, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 24)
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
        Me.PnlLote.Location = New System.Drawing.Point(0, 0)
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
        'PnlEncabezadoMaterial
        '
        Me.PnlEncabezadoMaterial.Controls.Add(Me.btnPanelAltQty)
        Me.PnlEncabezadoMaterial.Controls.Add(Me.LblUom)
        Me.PnlEncabezadoMaterial.Controls.Add(Me.txtQty)
        Me.PnlEncabezadoMaterial.Controls.Add(Me.LblCantidad)
        Me.PnlEncabezadoMaterial.Controls.Add(Me.LblSku)
        Me.PnlEncabezadoMaterial.Controls.Add(Me.Label4)
        Me.PnlEncabezadoMaterial.Controls.Add(Me.Label3)
        Me.PnlEncabezadoMaterial.Controls.Add(Me.TxtDescripcion)
        Me.PnlEncabezadoMaterial.Controls.Add(Me.LnkCantidad)
        Me.PnlEncabezadoMaterial.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlEncabezadoMaterial.Location = New System.Drawing.Point(0, 78)
        Me.PnlEncabezadoMaterial.Name = "PnlEncabezadoMaterial"
        Me.PnlEncabezadoMaterial.Size = New System.Drawing.Size(240, 70)
        Me.PnlEncabezadoMaterial.Visible = False
        '
        'btnPanelAltQty
        '
        Me.btnPanelAltQty.Location = New System.Drawing.Point(0, 47)
        Me.btnPanelAltQty.Name = "btnPanelAltQty"
        Me.btnPanelAltQty.Size = New System.Drawing.Size(10, 21)
        Me.btnPanelAltQty.TabIndex = 20
        Me.btnPanelAltQty.Visible = False
        '
        'LblUom
        '
        Me.LblUom.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblUom.Location = New System.Drawing.Point(130, 53)
        Me.LblUom.Name = "LblUom"
        Me.LblUom.Size = New System.Drawing.Size(93, 11)
        Me.LblUom.Text = "UND"
        '
        'txtQty
        '
        Me.txtQty.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.txtQty.Location = New System.Drawing.Point(80, 49)
        Me.txtQty.Name = "txtQty"
        Me.txtQty.Size = New System.Drawing.Size(49, 19)
        Me.txtQty.TabIndex = 4
        '
        'LblCantidad
        '
        Me.LblCantidad.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblCantidad.Location = New System.Drawing.Point(22, 50)
        Me.LblCantidad.Name = "LblCantidad"
        Me.LblCantidad.Size = New System.Drawing.Size(56, 11)
        Me.LblCantidad.Text = "Cantidad:"
        Me.LblCantidad.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblSku
        '
        Me.LblSku.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblSku.Location = New System.Drawing.Point(80, 5)
        Me.LblSku.Name = "LblSku"
        Me.LblSku.Size = New System.Drawing.Size(140, 12)
        Me.LblSku.Text = "2313423"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label4.Location = New System.Drawing.Point(12, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 16)
        Me.Label4.Text = "Descripción:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label3.Location = New System.Drawing.Point(22, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 11)
        Me.Label3.Text = "Sku:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TxtDescripcion
        '
        Me.TxtDescripcion.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TxtDescripcion.ForeColor = System.Drawing.SystemColors.Desktop
        Me.TxtDescripcion.Location = New System.Drawing.Point(80, 19)
        Me.TxtDescripcion.Multiline = True
        Me.TxtDescripcion.Name = "TxtDescripcion"
        Me.TxtDescripcion.ReadOnly = True
        Me.TxtDescripcion.Size = New System.Drawing.Size(158, 28)
        Me.TxtDescripcion.TabIndex = 3
        Me.TxtDescripcion.Text = "ASD" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "DFVC"
        '
        'LnkCantidad
        '
        Me.LnkCantidad.Location = New System.Drawing.Point(19, 49)
        Me.LnkCantidad.Name = "LnkCantidad"
        Me.LnkCantidad.Size = New System.Drawing.Size(59, 14)
        Me.LnkCantidad.TabIndex = 9
        Me.LnkCantidad.Text = "Cantidad:"
        Me.LnkCantidad.Visible = False
        '
        'pnlAltQty
        '
        Me.pnlAltQty.Controls.Add(Me.PnlUnidadSecundaria)
        Me.pnlAltQty.Controls.Add(Me.txtAltQty)
        Me.pnlAltQty.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlAltQty.Location = New System.Drawing.Point(0, 148)
        Me.pnlAltQty.Name = "pnlAltQty"
        Me.pnlAltQty.Size = New System.Drawing.Size(240, 22)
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
        'pnlEstado
        '
        Me.pnlEstado.Controls.Add(Me.CmbQualityStates)
        Me.pnlEstado.Controls.Add(Me.LblEstadoNombre)
        Me.pnlEstado.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlEstado.Location = New System.Drawing.Point(0, 170)
        Me.pnlEstado.Name = "pnlEstado"
        Me.pnlEstado.Size = New System.Drawing.Size(240, 21)
        Me.pnlEstado.Visible = False
        '
        'CmbQualityStates
        '
        Me.CmbQualityStates.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.CmbQualityStates.Location = New System.Drawing.Point(80, 1)
        Me.CmbQualityStates.Name = "CmbQualityStates"
        Me.CmbQualityStates.Size = New System.Drawing.Size(160, 20)
        Me.CmbQualityStates.TabIndex = 2
        '
        'LblEstadoNombre
        '
        Me.LblEstadoNombre.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblEstadoNombre.Location = New System.Drawing.Point(20, 2)
        Me.LblEstadoNombre.Name = "LblEstadoNombre"
        Me.LblEstadoNombre.Size = New System.Drawing.Size(56, 11)
        Me.LblEstadoNombre.Text = "Estado:"
        Me.LblEstadoNombre.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'InventoryTask3Frm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 266)
        Me.Controls.Add(Me.PnlDetail)
        Me.Controls.Add(Me.pnlEstado)
        Me.Controls.Add(Me.pnlAltQty)
        Me.Controls.Add(Me.PnlEncabezadoMaterial)
        Me.Controls.Add(Me.PnlLpn)
        Me.Controls.Add(Me.PanelSuperior)
        Me.Menu = Me.mainMenu1
        Me.Name = "InventoryTask3Frm"
        Me.Text = "AppName"
        Me.PanelSuperior.ResumeLayout(False)
        Me.PnlLpn.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.PnlDetail.ResumeLayout(False)
        Me.PnlPeso.ResumeLayout(False)
        Me.PnlVencimiento.ResumeLayout(False)
        Me.PnlFabricacion.ResumeLayout(False)
        Me.PnlLote.ResumeLayout(False)
        Me.PnlEncabezadoMaterial.ResumeLayout(False)
        Me.pnlAltQty.ResumeLayout(False)
        Me.PnlUnidadSecundaria.ResumeLayout(False)
        Me.pnlEstado.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
