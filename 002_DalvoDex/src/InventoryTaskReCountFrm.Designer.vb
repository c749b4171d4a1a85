<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InventoryTaskReCountFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InventoryTaskReCountFrm))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.MitBackForm = New System.Windows.Forms.MenuItem
        Me.MitAceptar = New System.Windows.Forms.MenuItem
        Me.PanelSuperior = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.LblTitle = New System.Windows.Forms.Label
        Me.LblCurrentUser = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.PnlLocation = New System.Windows.Forms.Panel
        Me.TxtLocationCodeValue = New System.Windows.Forms.TextBox
        Me.LblLocationCode = New System.Windows.Forms.Label
        Me.PnlLpnSelect = New System.Windows.Forms.Panel
        Me.TxtLpnCodeValue = New System.Windows.Forms.TextBox
        Me.LblLpnCode = New System.Windows.Forms.Label
        Me.PnlSkuSelected = New System.Windows.Forms.Panel
        Me.TxtItemCodeValue = New System.Windows.Forms.TextBox
        Me.LblSku = New System.Windows.Forms.Label
        Me.PnlDescription = New System.Windows.Forms.Panel
        Me.TxtDescriptionValue = New System.Windows.Forms.TextBox
        Me.LblDescription = New System.Windows.Forms.Label
        Me.PnlLote = New System.Windows.Forms.Panel
        Me.TxtLote = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.PnlFechaFabricacion = New System.Windows.Forms.Panel
        Me.TxtFechaFabricacion = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.PnlFechaCaducidad = New System.Windows.Forms.Panel
        Me.TxtFechaCaducidad = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.PnlContainer = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.PnlSerial = New System.Windows.Forms.Panel
        Me.TxtSerial = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.pnlPeso = New System.Windows.Forms.Panel
        Me.txtPeso = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.pnlAltQty = New System.Windows.Forms.Panel
        Me.txtAltQty = New System.Windows.Forms.TextBox
        Me.LblAltUom = New System.Windows.Forms.Label
        Me.PnlQty = New System.Windows.Forms.Panel
        Me.btnPanelAltQty = New System.Windows.Forms.Button
        Me.LblUom = New System.Windows.Forms.Label
        Me.txtQty = New System.Windows.Forms.TextBox
        Me.LblCantidad = New System.Windows.Forms.Label
        Me.PanelSuperior.SuspendLayout()
        Me.PnlLocation.SuspendLayout()
        Me.PnlLpnSelect.SuspendLayout()
        Me.PnlSkuSelected.SuspendLayout()
        Me.PnlDescription.SuspendLayout()
        Me.PnlLote.SuspendLayout()
        Me.PnlFechaFabricacion.SuspendLayout()
        Me.PnlFechaCaducidad.SuspendLayout()
        Me.PnlContainer.SuspendLayout()
        Me.PnlSerial.SuspendLayout()
        Me.pnlPeso.SuspendLayout()
        Me.pnlAltQty.SuspendLayout()
        Me.PnlQty.SuspendLayout()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MitBackForm)
        Me.mainMenu1.MenuItems.Add(Me.MitAceptar)
        '
        'MitBackForm
        '
        Me.MitBackForm.Text = "Atras"
        '
        'MitAceptar
        '
        Me.MitAceptar.Text = "Aceptar"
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
        'PnlLocation
        '
        Me.PnlLocation.Controls.Add(Me.TxtLocationCodeValue)
        Me.PnlLocation.Controls.Add(Me.LblLocationCode)
        Me.PnlLocation.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlLocation.Location = New System.Drawing.Point(0, 0)
        Me.PnlLocation.Name = "PnlLocation"
        Me.PnlLocation.Size = New System.Drawing.Size(240, 21)
        '
        'TxtLocationCodeValue
        '
        Me.TxtLocationCodeValue.Dock = System.Windows.Forms.DockStyle.Left
        Me.TxtLocationCodeValue.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TxtLocationCodeValue.Location = New System.Drawing.Point(97, 0)
        Me.TxtLocationCodeValue.Name = "TxtLocationCodeValue"
        Me.TxtLocationCodeValue.ReadOnly = True
        Me.TxtLocationCodeValue.Size = New System.Drawing.Size(100, 19)
        Me.TxtLocationCodeValue.TabIndex = 2
        '
        'LblLocationCode
        '
        Me.LblLocationCode.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblLocationCode.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.LblLocationCode.Location = New System.Drawing.Point(0, 0)
        Me.LblLocationCode.Name = "LblLocationCode"
        Me.LblLocationCode.Size = New System.Drawing.Size(97, 21)
        Me.LblLocationCode.Text = "LOCATION"
        Me.LblLocationCode.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlLpnSelect
        '
        Me.PnlLpnSelect.Controls.Add(Me.TxtLpnCodeValue)
        Me.PnlLpnSelect.Controls.Add(Me.LblLpnCode)
        Me.PnlLpnSelect.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlLpnSelect.Location = New System.Drawing.Point(0, 21)
        Me.PnlLpnSelect.Name = "PnlLpnSelect"
        Me.PnlLpnSelect.Size = New System.Drawing.Size(240, 21)
        '
        'TxtLpnCodeValue
        '
        Me.TxtLpnCodeValue.Dock = System.Windows.Forms.DockStyle.Left
        Me.TxtLpnCodeValue.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TxtLpnCodeValue.Location = New System.Drawing.Point(97, 0)
        Me.TxtLpnCodeValue.Name = "TxtLpnCodeValue"
        Me.TxtLpnCodeValue.ReadOnly = True
        Me.TxtLpnCodeValue.Size = New System.Drawing.Size(100, 19)
        Me.TxtLpnCodeValue.TabIndex = 2
        '
        'LblLpnCode
        '
        Me.LblLpnCode.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblLpnCode.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.LblLpnCode.Location = New System.Drawing.Point(0, 0)
        Me.LblLpnCode.Name = "LblLpnCode"
        Me.LblLpnCode.Size = New System.Drawing.Size(97, 21)
        Me.LblLpnCode.Text = "LPN"
        Me.LblLpnCode.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlSkuSelected
        '
        Me.PnlSkuSelected.Controls.Add(Me.TxtItemCodeValue)
        Me.PnlSkuSelected.Controls.Add(Me.LblSku)
        Me.PnlSkuSelected.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlSkuSelected.Location = New System.Drawing.Point(0, 42)
        Me.PnlSkuSelected.Name = "PnlSkuSelected"
        Me.PnlSkuSelected.Size = New System.Drawing.Size(240, 21)
        '
        'TxtItemCodeValue
        '
        Me.TxtItemCodeValue.Dock = System.Windows.Forms.DockStyle.Left
        Me.TxtItemCodeValue.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TxtItemCodeValue.Location = New System.Drawing.Point(97, 0)
        Me.TxtItemCodeValue.Name = "TxtItemCodeValue"
        Me.TxtItemCodeValue.ReadOnly = True
        Me.TxtItemCodeValue.Size = New System.Drawing.Size(100, 19)
        Me.TxtItemCodeValue.TabIndex = 3
        '
        'LblSku
        '
        Me.LblSku.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblSku.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.LblSku.Location = New System.Drawing.Point(0, 0)
        Me.LblSku.Name = "LblSku"
        Me.LblSku.Size = New System.Drawing.Size(97, 21)
        Me.LblSku.Text = "SKU"
        Me.LblSku.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlDescription
        '
        Me.PnlDescription.Controls.Add(Me.TxtDescriptionValue)
        Me.PnlDescription.Controls.Add(Me.LblDescription)
        Me.PnlDescription.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlDescription.Location = New System.Drawing.Point(0, 63)
        Me.PnlDescription.Name = "PnlDescription"
        Me.PnlDescription.Size = New System.Drawing.Size(240, 20)
        '
        'TxtDescriptionValue
        '
        Me.TxtDescriptionValue.Dock = System.Windows.Forms.DockStyle.Top
        Me.TxtDescriptionValue.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TxtDescriptionValue.ForeColor = System.Drawing.SystemColors.Desktop
        Me.TxtDescriptionValue.Location = New System.Drawing.Point(97, 0)
        Me.TxtDescriptionValue.Multiline = True
        Me.TxtDescriptionValue.Name = "TxtDescriptionValue"
        Me.TxtDescriptionValue.ReadOnly = True
        Me.TxtDescriptionValue.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtDescriptionValue.Size = New System.Drawing.Size(143, 20)
        Me.TxtDescriptionValue.TabIndex = 2
        '
        'LblDescription
        '
        Me.LblDescription.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblDescription.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.LblDescription.Location = New System.Drawing.Point(0, 0)
        Me.LblDescription.Name = "LblDescription"
        Me.LblDescription.Size = New System.Drawing.Size(97, 20)
        Me.LblDescription.Text = "DESCRIPTION"
        Me.LblDescription.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlLote
        '
        Me.PnlLote.Controls.Add(Me.TxtLote)
        Me.PnlLote.Controls.Add(Me.Label1)
        Me.PnlLote.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlLote.Location = New System.Drawing.Point(0, 83)
        Me.PnlLote.Name = "PnlLote"
        Me.PnlLote.Size = New System.Drawing.Size(240, 21)
        '
        'TxtLote
        '
        Me.TxtLote.Dock = System.Windows.Forms.DockStyle.Left
        Me.TxtLote.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TxtLote.Location = New System.Drawing.Point(97, 0)
        Me.TxtLote.Name = "TxtLote"
        Me.TxtLote.ReadOnly = True
        Me.TxtLote.Size = New System.Drawing.Size(100, 19)
        Me.TxtLote.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(97, 21)
        Me.Label1.Text = "LOTE"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlFechaFabricacion
        '
        Me.PnlFechaFabricacion.Controls.Add(Me.TxtFechaFabricacion)
        Me.PnlFechaFabricacion.Controls.Add(Me.Label3)
        Me.PnlFechaFabricacion.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlFechaFabricacion.Location = New System.Drawing.Point(0, 104)
        Me.PnlFechaFabricacion.Name = "PnlFechaFabricacion"
        Me.PnlFechaFabricacion.Size = New System.Drawing.Size(240, 22)
        '
        'TxtFechaFabricacion
        '
        Me.TxtFechaFabricacion.Dock = System.Windows.Forms.DockStyle.Left
        Me.TxtFechaFabricacion.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TxtFechaFabricacion.Location = New System.Drawing.Point(97, 0)
        Me.TxtFechaFabricacion.Name = "TxtFechaFabricacion"
        Me.TxtFechaFabricacion.ReadOnly = True
        Me.TxtFechaFabricacion.Size = New System.Drawing.Size(100, 19)
        Me.TxtFechaFabricacion.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(97, 22)
        Me.Label3.Text = "FECHA DE FABRICACIÓN:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlFechaCaducidad
        '
        Me.PnlFechaCaducidad.Controls.Add(Me.TxtFechaCaducidad)
        Me.PnlFechaCaducidad.Controls.Add(Me.Label4)
        Me.PnlFechaCaducidad.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlFechaCaducidad.Location = New System.Drawing.Point(0, 126)
        Me.PnlFechaCaducidad.Name = "PnlFechaCaducidad"
        Me.PnlFechaCaducidad.Size = New System.Drawing.Size(240, 22)
        '
        'TxtFechaCaducidad
        '
        Me.TxtFechaCaducidad.Dock = System.Windows.Forms.DockStyle.Left
        Me.TxtFechaCaducidad.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TxtFechaCaducidad.Location = New System.Drawing.Point(97, 0)
        Me.TxtFechaCaducidad.Name = "TxtFechaCaducidad"
        Me.TxtFechaCaducidad.ReadOnly = True
        Me.TxtFechaCaducidad.Size = New System.Drawing.Size(100, 19)
        Me.TxtFechaCaducidad.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(97, 22)
        Me.Label4.Text = "FECHA DE CADUCIDAD:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlContainer
        '
        Me.PnlContainer.Controls.Add(Me.pnlAltQty)
        Me.PnlContainer.Controls.Add(Me.PnlQty)
        Me.PnlContainer.Controls.Add(Me.pnlPeso)
        Me.PnlContainer.Controls.Add(Me.Panel2)
        Me.PnlContainer.Controls.Add(Me.Panel1)
        Me.PnlContainer.Controls.Add(Me.PnlSerial)
        Me.PnlContainer.Controls.Add(Me.PnlFechaCaducidad)
        Me.PnlContainer.Controls.Add(Me.PnlFechaFabricacion)
        Me.PnlContainer.Controls.Add(Me.PnlLote)
        Me.PnlContainer.Controls.Add(Me.PnlDescription)
        Me.PnlContainer.Controls.Add(Me.PnlSkuSelected)
        Me.PnlContainer.Controls.Add(Me.PnlLpnSelect)
        Me.PnlContainer.Controls.Add(Me.PnlLocation)
        Me.PnlContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlContainer.Location = New System.Drawing.Point(0, 30)
        Me.PnlContainer.Name = "PnlContainer"
        Me.PnlContainer.Size = New System.Drawing.Size(240, 238)
        '
        'Panel2
        '
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 171)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(240, 1)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 170)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(240, 1)
        '
        'PnlSerial
        '
        Me.PnlSerial.Controls.Add(Me.TxtSerial)
        Me.PnlSerial.Controls.Add(Me.Label5)
        Me.PnlSerial.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlSerial.Location = New System.Drawing.Point(0, 148)
        Me.PnlSerial.Name = "PnlSerial"
        Me.PnlSerial.Size = New System.Drawing.Size(240, 22)
        '
        'TxtSerial
        '
        Me.TxtSerial.Dock = System.Windows.Forms.DockStyle.Left
        Me.TxtSerial.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TxtSerial.Location = New System.Drawing.Point(97, 0)
        Me.TxtSerial.Name = "TxtSerial"
        Me.TxtSerial.ReadOnly = True
        Me.TxtSerial.Size = New System.Drawing.Size(100, 19)
        Me.TxtSerial.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(97, 22)
        Me.Label5.Text = "SERIAL:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'pnlPeso
        '
        Me.pnlPeso.Controls.Add(Me.txtPeso)
        Me.pnlPeso.Controls.Add(Me.Label2)
        Me.pnlPeso.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlPeso.Location = New System.Drawing.Point(0, 172)
        Me.pnlPeso.Name = "pnlPeso"
        Me.pnlPeso.Size = New System.Drawing.Size(240, 22)
        '
        'txtPeso
        '
        Me.txtPeso.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtPeso.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.txtPeso.Location = New System.Drawing.Point(97, 0)
        Me.txtPeso.Name = "txtPeso"
        Me.txtPeso.ReadOnly = True
        Me.txtPeso.Size = New System.Drawing.Size(100, 19)
        Me.txtPeso.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(97, 22)
        Me.Label2.Text = "PESO:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'pnlAltQty
        '
        Me.pnlAltQty.Controls.Add(Me.txtAltQty)
        Me.pnlAltQty.Controls.Add(Me.LblAltUom)
        Me.pnlAltQty.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlAltQty.Location = New System.Drawing.Point(0, 216)
        Me.pnlAltQty.Name = "pnlAltQty"
        Me.pnlAltQty.Size = New System.Drawing.Size(240, 22)
        Me.pnlAltQty.Visible = False
        '
        'txtAltQty
        '
        Me.txtAltQty.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.txtAltQty.Location = New System.Drawing.Point(97, 2)
        Me.txtAltQty.Name = "txtAltQty"
        Me.txtAltQty.Size = New System.Drawing.Size(36, 19)
        Me.txtAltQty.TabIndex = 10
        '
        'LblAltUom
        '
        Me.LblAltUom.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblAltUom.Location = New System.Drawing.Point(135, 3)
        Me.LblAltUom.Name = "LblAltUom"
        Me.LblAltUom.Size = New System.Drawing.Size(104, 18)
        Me.LblAltUom.Text = "4 Cj X 12"
        '
        'PnlQty
        '
        Me.PnlQty.Controls.Add(Me.btnPanelAltQty)
        Me.PnlQty.Controls.Add(Me.LblUom)
        Me.PnlQty.Controls.Add(Me.txtQty)
        Me.PnlQty.Controls.Add(Me.LblCantidad)
        Me.PnlQty.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlQty.Location = New System.Drawing.Point(0, 194)
        Me.PnlQty.Name = "PnlQty"
        Me.PnlQty.Size = New System.Drawing.Size(240, 22)
        '
        'btnPanelAltQty
        '
        Me.btnPanelAltQty.Location = New System.Drawing.Point(1, 1)
        Me.btnPanelAltQty.Name = "btnPanelAltQty"
        Me.btnPanelAltQty.Size = New System.Drawing.Size(10, 21)
        Me.btnPanelAltQty.TabIndex = 24
        '
        'LblUom
        '
        Me.LblUom.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblUom.Location = New System.Drawing.Point(135, 3)
        Me.LblUom.Name = "LblUom"
        Me.LblUom.Size = New System.Drawing.Size(102, 11)
        Me.LblUom.Text = "UND"
        '
        'txtQty
        '
        Me.txtQty.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.txtQty.Location = New System.Drawing.Point(97, 0)
        Me.txtQty.Name = "txtQty"
        Me.txtQty.Size = New System.Drawing.Size(36, 19)
        Me.txtQty.TabIndex = 23
        '
        'LblCantidad
        '
        Me.LblCantidad.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblCantidad.Location = New System.Drawing.Point(41, 3)
        Me.LblCantidad.Name = "LblCantidad"
        Me.LblCantidad.Size = New System.Drawing.Size(56, 11)
        Me.LblCantidad.Text = "Cantidad:"
        Me.LblCantidad.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'InventoryTaskReCountFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.PnlContainer)
        Me.Controls.Add(Me.PanelSuperior)
        Me.Menu = Me.mainMenu1
        Me.Name = "InventoryTaskReCountFrm"
        Me.Text = "InventoryTaskReCountFrm"
        Me.PanelSuperior.ResumeLayout(False)
        Me.PnlLocation.ResumeLayout(False)
        Me.PnlLpnSelect.ResumeLayout(False)
        Me.PnlSkuSelected.ResumeLayout(False)
        Me.PnlDescription.ResumeLayout(False)
        Me.PnlLote.ResumeLayout(False)
        Me.PnlFechaFabricacion.ResumeLayout(False)
        Me.PnlFechaCaducidad.ResumeLayout(False)
        Me.PnlContainer.ResumeLayout(False)
        Me.PnlSerial.ResumeLayout(False)
        Me.pnlPeso.ResumeLayout(False)
        Me.pnlAltQty.ResumeLayout(False)
        Me.PnlQty.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelSuperior As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents LblCurrentUser As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents MitBackForm As System.Windows.Forms.MenuItem
    Friend WithEvents MitAceptar As System.Windows.Forms.MenuItem
    Friend WithEvents PnlLocation As System.Windows.Forms.Panel
    Friend WithEvents TxtLocationCodeValue As System.Windows.Forms.TextBox
    Friend WithEvents LblLocationCode As System.Windows.Forms.Label
    Friend WithEvents PnlLpnSelect As System.Windows.Forms.Panel
    Friend WithEvents TxtLpnCodeValue As System.Windows.Forms.TextBox
    Friend WithEvents LblLpnCode As System.Windows.Forms.Label
    Friend WithEvents PnlSkuSelected As System.Windows.Forms.Panel
    Friend WithEvents TxtItemCodeValue As System.Windows.Forms.TextBox
    Friend WithEvents LblSku As System.Windows.Forms.Label
    Friend WithEvents PnlDescription As System.Windows.Forms.Panel
    Friend WithEvents TxtDescriptionValue As System.Windows.Forms.TextBox
    Friend WithEvents LblDescription As System.Windows.Forms.Label
    Friend WithEvents PnlLote As System.Windows.Forms.Panel
    Friend WithEvents TxtLote As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PnlFechaFabricacion As System.Windows.Forms.Panel
    Friend WithEvents TxtFechaFabricacion As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PnlFechaCaducidad As System.Windows.Forms.Panel
    Friend WithEvents TxtFechaCaducidad As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PnlContainer As System.Windows.Forms.Panel
    Friend WithEvents PnlSerial As System.Windows.Forms.Panel
    Friend WithEvents TxtSerial As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents pnlPeso As System.Windows.Forms.Panel
    Friend WithEvents txtPeso As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents pnlAltQty As System.Windows.Forms.Panel
    Friend WithEvents txtAltQty As System.Windows.Forms.TextBox
    Friend WithEvents LblAltUom As System.Windows.Forms.Label
    Friend WithEvents PnlQty As Panel
    Friend WithEvents btnPanelAltQty As Button
    Friend WithEvents LblUom As Label
    Friend WithEvents txtQty As TextBox
    Friend WithEvents LblCantidad As Label
End Class
