<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InboundOrderCreateFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InboundOrderCreateFrm))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MitAtras = New System.Windows.Forms.MenuItem()
        Me.MitAceptar = New System.Windows.Forms.MenuItem()
        Me.PanelSuperior = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.LblCurrentUser = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PnlDetail = New System.Windows.Forms.Panel()
        Me.txtNotas = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cmbTipoEntrada = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.btnProveedor = New System.Windows.Forms.Button()
        Me.txtProveedor = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblEstado = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtFechaServicio = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtFechaPedido = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtFactura = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtOrdenCompra = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtRefCliente = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtDocumento = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblPedido = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.btnEliminar = New System.Windows.Forms.Button()
        Me.btnAgregar = New System.Windows.Forms.Button()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu()
        Me.MitEliminar = New System.Windows.Forms.MenuItem()
        Me.dsConsulta = New DalvoDex.ConsultaDataSet()
        Me.PanelSuperior.SuspendLayout()
        Me.PnlDetail.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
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
        Me.MitAceptar.Text = "Guardar"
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
        Me.PnlDetail.Controls.Add(Me.txtNotas)
        Me.PnlDetail.Controls.Add(Me.Label13)
        Me.PnlDetail.Controls.Add(Me.cmbTipoEntrada)
        Me.PnlDetail.Controls.Add(Me.Label14)
        Me.PnlDetail.Controls.Add(Me.btnProveedor)
        Me.PnlDetail.Controls.Add(Me.txtProveedor)
        Me.PnlDetail.Controls.Add(Me.Label12)
        Me.PnlDetail.Controls.Add(Me.lblEstado)
        Me.PnlDetail.Controls.Add(Me.Label10)
        Me.PnlDetail.Controls.Add(Me.txtFechaServicio)
        Me.PnlDetail.Controls.Add(Me.Label8)
        Me.PnlDetail.Controls.Add(Me.txtFechaPedido)
        Me.PnlDetail.Controls.Add(Me.Label7)
        Me.PnlDetail.Controls.Add(Me.txtFactura)
        Me.PnlDetail.Controls.Add(Me.Label6)
        Me.PnlDetail.Controls.Add(Me.txtOrdenCompra)
        Me.PnlDetail.Controls.Add(Me.Label5)
        Me.PnlDetail.Controls.Add(Me.txtRefCliente)
        Me.PnlDetail.Controls.Add(Me.Label4)
        Me.PnlDetail.Controls.Add(Me.txtDocumento)
        Me.PnlDetail.Controls.Add(Me.Label3)
        Me.PnlDetail.Controls.Add(Me.lblPedido)
        Me.PnlDetail.Controls.Add(Me.Label1)
        Me.PnlDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlDetail.Location = New System.Drawing.Point(0, 0)
        Me.PnlDetail.Name = "PnlDetail"
        Me.PnlDetail.Size = New System.Drawing.Size(240, 215)
        '
        'txtNotas
        '
        Me.txtNotas.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.txtNotas.Location = New System.Drawing.Point(113, 196)
        Me.txtNotas.Multiline = True
        Me.txtNotas.Name = "txtNotas"
        Me.txtNotas.Size = New System.Drawing.Size(124, 17)
        Me.txtNotas.TabIndex = 9
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(4, 197)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(107, 13)
        Me.Label13.Text = "Notas:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmbTipoEntrada
        '
        Me.cmbTipoEntrada.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.cmbTipoEntrada.Location = New System.Drawing.Point(114, 160)
        Me.cmbTipoEntrada.Name = "cmbTipoEntrada"
        Me.cmbTipoEntrada.Size = New System.Drawing.Size(123, 20)
        Me.cmbTipoEntrada.TabIndex = 8
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(4, 160)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(107, 13)
        Me.Label14.Text = "Tipo de Entrada:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnProveedor
        '
        Me.btnProveedor.Location = New System.Drawing.Point(189, 140)
        Me.btnProveedor.Name = "btnProveedor"
        Me.btnProveedor.Size = New System.Drawing.Size(48, 20)
        Me.btnProveedor.TabIndex = 7
        Me.btnProveedor.Text = "Buscar"
        '
        'txtProveedor
        '
        Me.txtProveedor.BackColor = System.Drawing.SystemColors.Info
        Me.txtProveedor.Enabled = False
        Me.txtProveedor.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.txtProveedor.Location = New System.Drawing.Point(114, 140)
        Me.txtProveedor.Name = "txtProveedor"
        Me.txtProveedor.Size = New System.Drawing.Size(72, 19)
        Me.txtProveedor.TabIndex = 6
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(5, 141)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(107, 13)
        Me.Label12.Text = "Proveedor:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblEstado
        '
        Me.lblEstado.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblEstado.Location = New System.Drawing.Point(114, 182)
        Me.lblEstado.Name = "lblEstado"
        Me.lblEstado.Size = New System.Drawing.Size(110, 13)
        Me.lblEstado.Text = "Pendiente"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(5, 181)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(107, 13)
        Me.Label10.Text = "Estado:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtFechaServicio
        '
        Me.txtFechaServicio.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.txtFechaServicio.Location = New System.Drawing.Point(114, 119)
        Me.txtFechaServicio.Name = "txtFechaServicio"
        Me.txtFechaServicio.Size = New System.Drawing.Size(123, 19)
        Me.txtFechaServicio.TabIndex = 5
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(5, 120)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(107, 13)
        Me.Label8.Text = "Fecha de Servicio:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtFechaPedido
        '
        Me.txtFechaPedido.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.txtFechaPedido.Location = New System.Drawing.Point(114, 99)
        Me.txtFechaPedido.Name = "txtFechaPedido"
        Me.txtFechaPedido.Size = New System.Drawing.Size(123, 19)
        Me.txtFechaPedido.TabIndex = 4
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(5, 100)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(107, 13)
        Me.Label7.Text = "Fecha Pedido:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtFactura
        '
        Me.txtFactura.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.txtFactura.Location = New System.Drawing.Point(114, 79)
        Me.txtFactura.Name = "txtFactura"
        Me.txtFactura.Size = New System.Drawing.Size(123, 19)
        Me.txtFactura.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(5, 80)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(107, 13)
        Me.Label6.Text = "Factura No:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtOrdenCompra
        '
        Me.txtOrdenCompra.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.txtOrdenCompra.Location = New System.Drawing.Point(114, 58)
        Me.txtOrdenCompra.Name = "txtOrdenCompra"
        Me.txtOrdenCompra.Size = New System.Drawing.Size(123, 19)
        Me.txtOrdenCompra.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(5, 59)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(107, 13)
        Me.Label5.Text = "Orden Compra No:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtRefCliente
        '
        Me.txtRefCliente.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.txtRefCliente.Location = New System.Drawing.Point(114, 38)
        Me.txtRefCliente.Name = "txtRefCliente"
        Me.txtRefCliente.Size = New System.Drawing.Size(123, 19)
        Me.txtRefCliente.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(22, 39)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 13)
        Me.Label4.Text = "Ref Cliente No:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtDocumento
        '
        Me.txtDocumento.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.txtDocumento.Location = New System.Drawing.Point(114, 18)
        Me.txtDocumento.Name = "txtDocumento"
        Me.txtDocumento.Size = New System.Drawing.Size(123, 19)
        Me.txtDocumento.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(22, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(90, 13)
        Me.Label3.Text = "Documento No:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblPedido
        '
        Me.lblPedido.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblPedido.Location = New System.Drawing.Point(114, 3)
        Me.lblPedido.Name = "lblPedido"
        Me.lblPedido.Size = New System.Drawing.Size(123, 13)
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(22, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 13)
        Me.Label1.Text = "Pedido No:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 30)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(240, 238)
        Me.TabControl1.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.PnlDetail)
        Me.TabPage1.Location = New System.Drawing.Point(0, 0)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(240, 215)
        Me.TabPage1.Text = "Encabezado"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.btnEliminar)
        Me.TabPage2.Controls.Add(Me.btnAgregar)
        Me.TabPage2.Controls.Add(Me.ListView1)
        Me.TabPage2.Location = New System.Drawing.Point(0, 0)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(240, 215)
        Me.TabPage2.Text = "Detalle"
        '
        'btnEliminar
        '
        Me.btnEliminar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEliminar.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.btnEliminar.Location = New System.Drawing.Point(92, 197)
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(72, 17)
        Me.btnEliminar.TabIndex = 27
        Me.btnEliminar.Text = "Eliminar"
        '
        'btnAgregar
        '
        Me.btnAgregar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAgregar.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.btnAgregar.Location = New System.Drawing.Point(166, 197)
        Me.btnAgregar.Name = "btnAgregar"
        Me.btnAgregar.Size = New System.Drawing.Size(72, 17)
        Me.btnAgregar.TabIndex = 26
        Me.btnAgregar.Text = "Agregar"
        '
        'ListView1
        '
        Me.ListView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView1.ContextMenu = Me.ContextMenu1
        Me.ListView1.FullRowSelect = True
        Me.ListView1.Location = New System.Drawing.Point(0, 0)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(240, 195)
        Me.ListView1.TabIndex = 24
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.Add(Me.MitEliminar)
        '
        'MitEliminar
        '
        Me.MitEliminar.Text = "Eliminar"
        '
        'dsConsulta
        '
        Me.dsConsulta.DataSetName = "ConsultaDataSet"
        Me.dsConsulta.Prefix = ""
        Me.dsConsulta.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'InboundOrderCreateFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.PanelSuperior)
        Me.Menu = Me.mainMenu1
        Me.Name = "InboundOrderCreateFrm"
        Me.Text = "AppName"
        Me.PanelSuperior.ResumeLayout(False)
        Me.PnlDetail.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        CType(Me.dsConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelSuperior As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents LblCurrentUser As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PnlDetail As System.Windows.Forms.Panel
    Friend WithEvents lblPedido As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtDocumento As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtRefCliente As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtOrdenCompra As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtFactura As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtFechaPedido As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtFechaServicio As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblEstado As System.Windows.Forms.Label
    Friend WithEvents txtProveedor As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtNotas As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cmbTipoEntrada As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents btnProveedor As System.Windows.Forms.Button
    Friend WithEvents MitAtras As System.Windows.Forms.MenuItem
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents btnAgregar As System.Windows.Forms.Button
    Friend WithEvents MitAceptar As System.Windows.Forms.MenuItem
    Friend WithEvents btnEliminar As System.Windows.Forms.Button
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MitEliminar As System.Windows.Forms.MenuItem
    Friend WithEvents dsConsulta As DalvoDex.ConsultaDataSet
End Class
