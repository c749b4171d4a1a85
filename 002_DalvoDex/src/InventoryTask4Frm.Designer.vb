<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InventoryTask4Frm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InventoryTask4Frm))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.MinMenu = New System.Windows.Forms.MenuItem
        Me.MitAdicionar = New System.Windows.Forms.MenuItem
        Me.MitLocationCounts = New System.Windows.Forms.MenuItem
        Me.MitLocationList = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MitAtras = New System.Windows.Forms.MenuItem
        Me.MitAceptar = New System.Windows.Forms.MenuItem
        Me.PanelSuperior = New System.Windows.Forms.Panel
        Me.LblTitle = New System.Windows.Forms.Label
        Me.LblCurrentUser = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.PnlContainer = New System.Windows.Forms.Panel
        Me.pnlForm = New System.Windows.Forms.Panel
        Me.PnlLotAndDates = New System.Windows.Forms.Panel
        Me.lblEstadoFrm = New System.Windows.Forms.Label
        Me.lblFechaExpedicionFrm = New System.Windows.Forms.Label
        Me.lblFechaFabricacionFrm = New System.Windows.Forms.Label
        Me.lblLoteFrm = New System.Windows.Forms.Label
        Me.lblLpnFrm = New System.Windows.Forms.Label
        Me.lblEstado = New System.Windows.Forms.Label
        Me.lblFechaExpedicion = New System.Windows.Forms.Label
        Me.lblFechaFabricacion = New System.Windows.Forms.Label
        Me.lblLote = New System.Windows.Forms.Label
        Me.lblLpn = New System.Windows.Forms.Label
        Me.pnlPeso = New System.Windows.Forms.Panel
        Me.LblWeight = New System.Windows.Forms.Label
        Me.LblUoMWeigth = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtPeso = New System.Windows.Forms.TextBox
        Me.pnlLocationEmptyFrm = New System.Windows.Forms.Panel
        Me.chkLocationEmptyFrm = New System.Windows.Forms.CheckBox
        Me.pnlAltQtyFrm = New System.Windows.Forms.Panel
        Me.txtAltQtyFrm = New System.Windows.Forms.TextBox
        Me.LblAltUomFrm = New System.Windows.Forms.Label
        Me.PnlPrimaryQty = New System.Windows.Forms.Panel
        Me.lblCantidad = New System.Windows.Forms.Label
        Me.btnPanelAltQtyFrm = New System.Windows.Forms.Button
        Me.txtQtyFrm = New System.Windows.Forms.TextBox
        Me.lblQtyFrm = New System.Windows.Forms.Label
        Me.PnlSkuDescription = New System.Windows.Forms.Panel
        Me.lblDescripcionFrm = New System.Windows.Forms.Label
        Me.lblSkuFrm = New System.Windows.Forms.Label
        Me.lblDescripcion = New System.Windows.Forms.Label
        Me.lblSku = New System.Windows.Forms.Label
        Me.PnlNavigator = New System.Windows.Forms.Panel
        Me.LblLpnSelected = New System.Windows.Forms.Label
        Me.LblRangeLpn = New System.Windows.Forms.Label
        Me.PnlBtnNavLineLeft = New System.Windows.Forms.Panel
        Me.BtnPreviousRangeLpn = New System.Windows.Forms.Button
        Me.BtnNextRangeLpn = New System.Windows.Forms.Button
        Me.pbLocationEmtyFrm = New System.Windows.Forms.PictureBox
        Me.PnlTaskLinesNavigator = New System.Windows.Forms.Panel
        Me.LblTaskLocation = New System.Windows.Forms.Label
        Me.LblTaskLocationNavigator = New System.Windows.Forms.Label
        Me.PnlBtnsSwitchForm = New System.Windows.Forms.Panel
        Me.btnChangeView = New System.Windows.Forms.Button
        Me.BtnPreviousLine = New System.Windows.Forms.Button
        Me.BtnNextLine = New System.Windows.Forms.Button
        Me.PnlLpn = New System.Windows.Forms.Panel
        Me.pbLocationEmty = New System.Windows.Forms.PictureBox
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lblTotal = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.pnlFiltro = New System.Windows.Forms.Panel
        Me.txtFilter = New System.Windows.Forms.TextBox
        Me.cmbFilter = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.pnlLocationEmty = New System.Windows.Forms.Panel
        Me.chkLocationEmty = New System.Windows.Forms.CheckBox
        Me.pnlQty = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtQty = New System.Windows.Forms.TextBox
        Me.lblQty = New System.Windows.Forms.Label
        Me.btnPanelAltQty = New System.Windows.Forms.Button
        Me.pnlAltQty = New System.Windows.Forms.Panel
        Me.txtAltQty = New System.Windows.Forms.TextBox
        Me.LblAltUom = New System.Windows.Forms.Label
        Me.MitScanCodes = New System.Windows.Forms.MenuItem
        Me.PanelSuperior.SuspendLayout()
        Me.PnlContainer.SuspendLayout()
        Me.pnlForm.SuspendLayout()
        Me.PnlLotAndDates.SuspendLayout()
        Me.pnlPeso.SuspendLayout()
        Me.pnlLocationEmptyFrm.SuspendLayout()
        Me.pnlAltQtyFrm.SuspendLayout()
        Me.PnlPrimaryQty.SuspendLayout()
        Me.PnlSkuDescription.SuspendLayout()
        Me.PnlNavigator.SuspendLayout()
        Me.PnlBtnNavLineLeft.SuspendLayout()
        Me.PnlTaskLinesNavigator.SuspendLayout()
        Me.PnlBtnsSwitchForm.SuspendLayout()
        Me.PnlLpn.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pnlFiltro.SuspendLayout()
        Me.pnlLocationEmty.SuspendLayout()
        Me.pnlQty.SuspendLayout()
        Me.pnlAltQty.SuspendLayout()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MinMenu)
        Me.mainMenu1.MenuItems.Add(Me.MitAceptar)
        '
        'MinMenu
        '
        Me.MinMenu.MenuItems.Add(Me.MitAdicionar)
        Me.MinMenu.MenuItems.Add(Me.MitLocationCounts)
        Me.MinMenu.MenuItems.Add(Me.MitLocationList)
        Me.MinMenu.MenuItems.Add(Me.MitScanCodes)
        Me.MinMenu.MenuItems.Add(Me.MenuItem3)
        Me.MinMenu.MenuItems.Add(Me.MitAtras)
        Me.MinMenu.Text = "Menu"
        '
        'MitAdicionar
        '
        Me.MitAdicionar.Text = "Adicionar"
        '
        'MitLocationCounts
        '
        Me.MitLocationCounts.Text = "Conteos en la ubicacion"
        '
        'MitLocationList
        '
        Me.MitLocationList.Text = "Lista de ubicaciones"
        '
        'MenuItem3
        '
        Me.MenuItem3.Text = "-"
        '
        'MitAtras
        '
        Me.MitAtras.Text = "Atras"
        '
        'MitAceptar
        '
        Me.MitAceptar.Text = "Aceptar"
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
        Me.PanelSuperior.Size = New System.Drawing.Size(240, 19)
        '
        'LblTitle
        '
        Me.LblTitle.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblTitle.ForeColor = System.Drawing.Color.RoyalBlue
        Me.LblTitle.Location = New System.Drawing.Point(1, 0)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(134, 13)
        Me.LblTitle.Text = "Title"
        '
        'LblCurrentUser
        '
        Me.LblCurrentUser.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblCurrentUser.ForeColor = System.Drawing.Color.Gray
        Me.LblCurrentUser.Location = New System.Drawing.Point(136, 0)
        Me.LblCurrentUser.Name = "LblCurrentUser"
        Me.LblCurrentUser.Size = New System.Drawing.Size(101, 13)
        Me.LblCurrentUser.Text = "User"
        Me.LblCurrentUser.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label9
        '
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.Location = New System.Drawing.Point(0, 3)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(240, 16)
        Me.Label9.Text = "__________________________________"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PnlContainer
        '
        Me.PnlContainer.Controls.Add(Me.pnlForm)
        Me.PnlContainer.Controls.Add(Me.PnlTaskLinesNavigator)
        Me.PnlContainer.Controls.Add(Me.PnlLpn)
        Me.PnlContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlContainer.Location = New System.Drawing.Point(0, 19)
        Me.PnlContainer.Name = "PnlContainer"
        Me.PnlContainer.Size = New System.Drawing.Size(240, 247)
        '
        'pnlForm
        '
        Me.pnlForm.Controls.Add(Me.PnlLotAndDates)
        Me.pnlForm.Controls.Add(Me.pnlPeso)
        Me.pnlForm.Controls.Add(Me.pnlLocationEmptyFrm)
        Me.pnlForm.Controls.Add(Me.pnlAltQtyFrm)
        Me.pnlForm.Controls.Add(Me.PnlPrimaryQty)
        Me.pnlForm.Controls.Add(Me.PnlSkuDescription)
        Me.pnlForm.Controls.Add(Me.PnlNavigator)
        Me.pnlForm.Controls.Add(Me.pbLocationEmtyFrm)
        Me.pnlForm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlForm.Location = New System.Drawing.Point(0, 28)
        Me.pnlForm.Name = "pnlForm"
        Me.pnlForm.Size = New System.Drawing.Size(240, 219)
        '
        'PnlLotAndDates
        '
        Me.PnlLotAndDates.Controls.Add(Me.lblEstadoFrm)
        Me.PnlLotAndDates.Controls.Add(Me.lblFechaExpedicionFrm)
        Me.PnlLotAndDates.Controls.Add(Me.lblFechaFabricacionFrm)
        Me.PnlLotAndDates.Controls.Add(Me.lblLoteFrm)
        Me.PnlLotAndDates.Controls.Add(Me.lblLpnFrm)
        Me.PnlLotAndDates.Controls.Add(Me.lblEstado)
        Me.PnlLotAndDates.Controls.Add(Me.lblFechaExpedicion)
        Me.PnlLotAndDates.Controls.Add(Me.lblFechaFabricacion)
        Me.PnlLotAndDates.Controls.Add(Me.lblLote)
        Me.PnlLotAndDates.Controls.Add(Me.lblLpn)
        Me.PnlLotAndDates.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlLotAndDates.Location = New System.Drawing.Point(0, 114)
        Me.PnlLotAndDates.Name = "PnlLotAndDates"
        Me.PnlLotAndDates.Size = New System.Drawing.Size(240, 62)
        '
        'lblEstadoFrm
        '
        Me.lblEstadoFrm.Location = New System.Drawing.Point(102, 47)
        Me.lblEstadoFrm.Name = "lblEstadoFrm"
        Me.lblEstadoFrm.Size = New System.Drawing.Size(135, 14)
        Me.lblEstadoFrm.Text = "Estado"
        '
        'lblFechaExpedicionFrm
        '
        Me.lblFechaExpedicionFrm.Location = New System.Drawing.Point(102, 33)
        Me.lblFechaExpedicionFrm.Name = "lblFechaExpedicionFrm"
        Me.lblFechaExpedicionFrm.Size = New System.Drawing.Size(135, 14)
        Me.lblFechaExpedicionFrm.Text = "01/01/2002"
        '
        'lblFechaFabricacionFrm
        '
        Me.lblFechaFabricacionFrm.Location = New System.Drawing.Point(102, 17)
        Me.lblFechaFabricacionFrm.Name = "lblFechaFabricacionFrm"
        Me.lblFechaFabricacionFrm.Size = New System.Drawing.Size(135, 14)
        Me.lblFechaFabricacionFrm.Text = "01/01/2001"
        '
        'lblLoteFrm
        '
        Me.lblLoteFrm.Location = New System.Drawing.Point(34, 1)
        Me.lblLoteFrm.Name = "lblLoteFrm"
        Me.lblLoteFrm.Size = New System.Drawing.Size(83, 14)
        Me.lblLoteFrm.Text = "Lote"
        '
        'lblLpnFrm
        '
        Me.lblLpnFrm.Location = New System.Drawing.Point(155, 1)
        Me.lblLpnFrm.Name = "lblLpnFrm"
        Me.lblLpnFrm.Size = New System.Drawing.Size(82, 14)
        Me.lblLpnFrm.Text = "Lpn"
        '
        'lblEstado
        '
        Me.lblEstado.Location = New System.Drawing.Point(0, 47)
        Me.lblEstado.Name = "lblEstado"
        Me.lblEstado.Size = New System.Drawing.Size(92, 14)
        Me.lblEstado.Text = "Estado:"
        '
        'lblFechaExpedicion
        '
        Me.lblFechaExpedicion.Location = New System.Drawing.Point(0, 32)
        Me.lblFechaExpedicion.Name = "lblFechaExpedicion"
        Me.lblFechaExpedicion.Size = New System.Drawing.Size(95, 14)
        Me.lblFechaExpedicion.Text = "F. Expedición:"
        '
        'lblFechaFabricacion
        '
        Me.lblFechaFabricacion.Location = New System.Drawing.Point(0, 17)
        Me.lblFechaFabricacion.Name = "lblFechaFabricacion"
        Me.lblFechaFabricacion.Size = New System.Drawing.Size(94, 14)
        Me.lblFechaFabricacion.Text = "F. Fabricación:"
        '
        'lblLote
        '
        Me.lblLote.Location = New System.Drawing.Point(0, 1)
        Me.lblLote.Name = "lblLote"
        Me.lblLote.Size = New System.Drawing.Size(36, 14)
        Me.lblLote.Text = "Lote:"
        '
        'lblLpn
        '
        Me.lblLpn.Location = New System.Drawing.Point(122, 1)
        Me.lblLpn.Name = "lblLpn"
        Me.lblLpn.Size = New System.Drawing.Size(33, 14)
        Me.lblLpn.Text = "Lpn:"
        '
        'pnlPeso
        '
        Me.pnlPeso.Controls.Add(Me.LblWeight)
        Me.pnlPeso.Controls.Add(Me.LblUoMWeigth)
        Me.pnlPeso.Controls.Add(Me.Label4)
        Me.pnlPeso.Controls.Add(Me.txtPeso)
        Me.pnlPeso.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlPeso.Location = New System.Drawing.Point(0, 76)
        Me.pnlPeso.Name = "pnlPeso"
        Me.pnlPeso.Size = New System.Drawing.Size(240, 38)
        '
        'LblWeight
        '
        Me.LblWeight.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblWeight.Location = New System.Drawing.Point(102, 24)
        Me.LblWeight.Name = "LblWeight"
        Me.LblWeight.Size = New System.Drawing.Size(73, 13)
        '
        'LblUoMWeigth
        '
        Me.LblUoMWeigth.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblUoMWeigth.Location = New System.Drawing.Point(174, 2)
        Me.LblUoMWeigth.Name = "LblUoMWeigth"
        Me.LblUoMWeigth.Size = New System.Drawing.Size(66, 22)
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 22)
        Me.Label4.Text = "Peso:"
        '
        'txtPeso
        '
        Me.txtPeso.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtPeso.Location = New System.Drawing.Point(101, 0)
        Me.txtPeso.Name = "txtPeso"
        Me.txtPeso.Size = New System.Drawing.Size(73, 21)
        Me.txtPeso.TabIndex = 19
        '
        'pnlLocationEmptyFrm
        '
        Me.pnlLocationEmptyFrm.Controls.Add(Me.chkLocationEmptyFrm)
        Me.pnlLocationEmptyFrm.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlLocationEmptyFrm.Location = New System.Drawing.Point(0, 172)
        Me.pnlLocationEmptyFrm.Name = "pnlLocationEmptyFrm"
        Me.pnlLocationEmptyFrm.Size = New System.Drawing.Size(240, 19)
        Me.pnlLocationEmptyFrm.Visible = False
        '
        'chkLocationEmptyFrm
        '
        Me.chkLocationEmptyFrm.Location = New System.Drawing.Point(0, 2)
        Me.chkLocationEmptyFrm.Name = "chkLocationEmptyFrm"
        Me.chkLocationEmptyFrm.Size = New System.Drawing.Size(235, 15)
        Me.chkLocationEmptyFrm.TabIndex = 0
        Me.chkLocationEmptyFrm.Text = "Ubicación Vacía"
        '
        'pnlAltQtyFrm
        '
        Me.pnlAltQtyFrm.Controls.Add(Me.txtAltQtyFrm)
        Me.pnlAltQtyFrm.Controls.Add(Me.LblAltUomFrm)
        Me.pnlAltQtyFrm.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlAltQtyFrm.Location = New System.Drawing.Point(0, 54)
        Me.pnlAltQtyFrm.Name = "pnlAltQtyFrm"
        Me.pnlAltQtyFrm.Size = New System.Drawing.Size(240, 22)
        Me.pnlAltQtyFrm.Visible = False
        '
        'txtAltQtyFrm
        '
        Me.txtAltQtyFrm.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtAltQtyFrm.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtAltQtyFrm.Location = New System.Drawing.Point(101, 0)
        Me.txtAltQtyFrm.Name = "txtAltQtyFrm"
        Me.txtAltQtyFrm.Size = New System.Drawing.Size(73, 21)
        Me.txtAltQtyFrm.TabIndex = 33
        '
        'LblAltUomFrm
        '
        Me.LblAltUomFrm.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblAltUomFrm.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblAltUomFrm.Location = New System.Drawing.Point(174, 0)
        Me.LblAltUomFrm.Name = "LblAltUomFrm"
        Me.LblAltUomFrm.Size = New System.Drawing.Size(66, 22)
        '
        'PnlPrimaryQty
        '
        Me.PnlPrimaryQty.Controls.Add(Me.lblCantidad)
        Me.PnlPrimaryQty.Controls.Add(Me.btnPanelAltQtyFrm)
        Me.PnlPrimaryQty.Controls.Add(Me.txtQtyFrm)
        Me.PnlPrimaryQty.Controls.Add(Me.lblQtyFrm)
        Me.PnlPrimaryQty.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlPrimaryQty.Location = New System.Drawing.Point(0, 32)
        Me.PnlPrimaryQty.Name = "PnlPrimaryQty"
        Me.PnlPrimaryQty.Size = New System.Drawing.Size(240, 22)
        '
        'lblCantidad
        '
        Me.lblCantidad.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblCantidad.Location = New System.Drawing.Point(10, 0)
        Me.lblCantidad.Name = "lblCantidad"
        Me.lblCantidad.Size = New System.Drawing.Size(65, 22)
        Me.lblCantidad.Text = "Cantidad:"
        '
        'btnPanelAltQtyFrm
        '
        Me.btnPanelAltQtyFrm.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnPanelAltQtyFrm.Location = New System.Drawing.Point(0, 0)
        Me.btnPanelAltQtyFrm.Name = "btnPanelAltQtyFrm"
        Me.btnPanelAltQtyFrm.Size = New System.Drawing.Size(10, 22)
        Me.btnPanelAltQtyFrm.TabIndex = 31
        Me.btnPanelAltQtyFrm.Visible = False
        '
        'txtQtyFrm
        '
        Me.txtQtyFrm.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtQtyFrm.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtQtyFrm.Location = New System.Drawing.Point(101, 0)
        Me.txtQtyFrm.Name = "txtQtyFrm"
        Me.txtQtyFrm.Size = New System.Drawing.Size(73, 21)
        Me.txtQtyFrm.TabIndex = 19
        '
        'lblQtyFrm
        '
        Me.lblQtyFrm.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblQtyFrm.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblQtyFrm.Location = New System.Drawing.Point(174, 0)
        Me.lblQtyFrm.Name = "lblQtyFrm"
        Me.lblQtyFrm.Size = New System.Drawing.Size(66, 22)
        '
        'PnlSkuDescription
        '
        Me.PnlSkuDescription.Controls.Add(Me.lblDescripcionFrm)
        Me.PnlSkuDescription.Controls.Add(Me.lblSkuFrm)
        Me.PnlSkuDescription.Controls.Add(Me.lblDescripcion)
        Me.PnlSkuDescription.Controls.Add(Me.lblSku)
        Me.PnlSkuDescription.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlSkuDescription.Location = New System.Drawing.Point(0, 0)
        Me.PnlSkuDescription.Name = "PnlSkuDescription"
        Me.PnlSkuDescription.Size = New System.Drawing.Size(240, 32)
        '
        'lblDescripcionFrm
        '
        Me.lblDescripcionFrm.Location = New System.Drawing.Point(102, 16)
        Me.lblDescripcionFrm.Name = "lblDescripcionFrm"
        Me.lblDescripcionFrm.Size = New System.Drawing.Size(133, 14)
        Me.lblDescripcionFrm.Text = "Descripción"
        '
        'lblSkuFrm
        '
        Me.lblSkuFrm.Location = New System.Drawing.Point(103, 2)
        Me.lblSkuFrm.Name = "lblSkuFrm"
        Me.lblSkuFrm.Size = New System.Drawing.Size(133, 14)
        Me.lblSkuFrm.Text = "Sku"
        '
        'lblDescripcion
        '
        Me.lblDescripcion.Location = New System.Drawing.Point(0, 17)
        Me.lblDescripcion.Name = "lblDescripcion"
        Me.lblDescripcion.Size = New System.Drawing.Size(94, 14)
        Me.lblDescripcion.Text = "Descripción:"
        '
        'lblSku
        '
        Me.lblSku.Location = New System.Drawing.Point(0, 2)
        Me.lblSku.Name = "lblSku"
        Me.lblSku.Size = New System.Drawing.Size(33, 14)
        Me.lblSku.Text = "Sku:"
        '
        'PnlNavigator
        '
        Me.PnlNavigator.Controls.Add(Me.LblLpnSelected)
        Me.PnlNavigator.Controls.Add(Me.LblRangeLpn)
        Me.PnlNavigator.Controls.Add(Me.PnlBtnNavLineLeft)
        Me.PnlNavigator.Controls.Add(Me.BtnNextRangeLpn)
        Me.PnlNavigator.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlNavigator.Location = New System.Drawing.Point(0, 191)
        Me.PnlNavigator.Name = "PnlNavigator"
        Me.PnlNavigator.Size = New System.Drawing.Size(240, 28)
        '
        'LblLpnSelected
        '
        Me.LblLpnSelected.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LblLpnSelected.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblLpnSelected.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LblLpnSelected.Location = New System.Drawing.Point(30, 15)
        Me.LblLpnSelected.Name = "LblLpnSelected"
        Me.LblLpnSelected.Size = New System.Drawing.Size(180, 13)
        Me.LblLpnSelected.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblRangeLpn
        '
        Me.LblRangeLpn.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblRangeLpn.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LblRangeLpn.ForeColor = System.Drawing.Color.Gray
        Me.LblRangeLpn.Location = New System.Drawing.Point(30, 0)
        Me.LblRangeLpn.Name = "LblRangeLpn"
        Me.LblRangeLpn.Size = New System.Drawing.Size(180, 16)
        Me.LblRangeLpn.Text = "100 - 120 de 185"
        Me.LblRangeLpn.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PnlBtnNavLineLeft
        '
        Me.PnlBtnNavLineLeft.Controls.Add(Me.BtnPreviousRangeLpn)
        Me.PnlBtnNavLineLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.PnlBtnNavLineLeft.Location = New System.Drawing.Point(0, 0)
        Me.PnlBtnNavLineLeft.Name = "PnlBtnNavLineLeft"
        Me.PnlBtnNavLineLeft.Size = New System.Drawing.Size(30, 28)
        '
        'BtnPreviousRangeLpn
        '
        Me.BtnPreviousRangeLpn.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnPreviousRangeLpn.Enabled = False
        Me.BtnPreviousRangeLpn.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold)
        Me.BtnPreviousRangeLpn.Location = New System.Drawing.Point(0, 0)
        Me.BtnPreviousRangeLpn.Name = "BtnPreviousRangeLpn"
        Me.BtnPreviousRangeLpn.Size = New System.Drawing.Size(30, 28)
        Me.BtnPreviousRangeLpn.TabIndex = 26
        Me.BtnPreviousRangeLpn.Text = "<"
        '
        'BtnNextRangeLpn
        '
        Me.BtnNextRangeLpn.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnNextRangeLpn.Enabled = False
        Me.BtnNextRangeLpn.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold)
        Me.BtnNextRangeLpn.Location = New System.Drawing.Point(210, 0)
        Me.BtnNextRangeLpn.Name = "BtnNextRangeLpn"
        Me.BtnNextRangeLpn.Size = New System.Drawing.Size(30, 28)
        Me.BtnNextRangeLpn.TabIndex = 24
        Me.BtnNextRangeLpn.Text = ">"
        '
        'pbLocationEmtyFrm
        '
        Me.pbLocationEmtyFrm.Image = CType(resources.GetObject("pbLocationEmtyFrm.Image"), System.Drawing.Image)
        Me.pbLocationEmtyFrm.Location = New System.Drawing.Point(61, 23)
        Me.pbLocationEmtyFrm.Name = "pbLocationEmtyFrm"
        Me.pbLocationEmtyFrm.Size = New System.Drawing.Size(123, 124)
        Me.pbLocationEmtyFrm.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        '
        'PnlTaskLinesNavigator
        '
        Me.PnlTaskLinesNavigator.Controls.Add(Me.LblTaskLocation)
        Me.PnlTaskLinesNavigator.Controls.Add(Me.LblTaskLocationNavigator)
        Me.PnlTaskLinesNavigator.Controls.Add(Me.PnlBtnsSwitchForm)
        Me.PnlTaskLinesNavigator.Controls.Add(Me.BtnNextLine)
        Me.PnlTaskLinesNavigator.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlTaskLinesNavigator.Location = New System.Drawing.Point(0, 0)
        Me.PnlTaskLinesNavigator.Name = "PnlTaskLinesNavigator"
        Me.PnlTaskLinesNavigator.Size = New System.Drawing.Size(240, 28)
        '
        'LblTaskLocation
        '
        Me.LblTaskLocation.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblTaskLocation.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LblTaskLocation.ForeColor = System.Drawing.Color.Red
        Me.LblTaskLocation.Location = New System.Drawing.Point(61, 0)
        Me.LblTaskLocation.Name = "LblTaskLocation"
        Me.LblTaskLocation.Size = New System.Drawing.Size(149, 13)
        Me.LblTaskLocation.Text = "PA-10-30-2"
        Me.LblTaskLocation.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblTaskLocationNavigator
        '
        Me.LblTaskLocationNavigator.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LblTaskLocationNavigator.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LblTaskLocationNavigator.ForeColor = System.Drawing.Color.Gray
        Me.LblTaskLocationNavigator.Location = New System.Drawing.Point(61, 12)
        Me.LblTaskLocationNavigator.Name = "LblTaskLocationNavigator"
        Me.LblTaskLocationNavigator.Size = New System.Drawing.Size(149, 16)
        Me.LblTaskLocationNavigator.Text = "1 de 10"
        Me.LblTaskLocationNavigator.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PnlBtnsSwitchForm
        '
        Me.PnlBtnsSwitchForm.Controls.Add(Me.btnChangeView)
        Me.PnlBtnsSwitchForm.Controls.Add(Me.BtnPreviousLine)
        Me.PnlBtnsSwitchForm.Dock = System.Windows.Forms.DockStyle.Left
        Me.PnlBtnsSwitchForm.Location = New System.Drawing.Point(0, 0)
        Me.PnlBtnsSwitchForm.Name = "PnlBtnsSwitchForm"
        Me.PnlBtnsSwitchForm.Size = New System.Drawing.Size(61, 28)
        '
        'btnChangeView
        '
        Me.btnChangeView.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnChangeView.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.btnChangeView.Location = New System.Drawing.Point(30, 0)
        Me.btnChangeView.Name = "btnChangeView"
        Me.btnChangeView.Size = New System.Drawing.Size(30, 28)
        Me.btnChangeView.TabIndex = 38
        Me.btnChangeView.Text = "^"
        '
        'BtnPreviousLine
        '
        Me.BtnPreviousLine.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnPreviousLine.Enabled = False
        Me.BtnPreviousLine.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold)
        Me.BtnPreviousLine.Location = New System.Drawing.Point(0, 0)
        Me.BtnPreviousLine.Name = "BtnPreviousLine"
        Me.BtnPreviousLine.Size = New System.Drawing.Size(30, 28)
        Me.BtnPreviousLine.TabIndex = 26
        Me.BtnPreviousLine.Text = "<"
        '
        'BtnNextLine
        '
        Me.BtnNextLine.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnNextLine.Enabled = False
        Me.BtnNextLine.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold)
        Me.BtnNextLine.Location = New System.Drawing.Point(210, 0)
        Me.BtnNextLine.Name = "BtnNextLine"
        Me.BtnNextLine.Size = New System.Drawing.Size(30, 28)
        Me.BtnNextLine.TabIndex = 24
        Me.BtnNextLine.Text = ">"
        '
        'PnlLpn
        '
        Me.PnlLpn.Controls.Add(Me.pbLocationEmty)
        Me.PnlLpn.Controls.Add(Me.ListView1)
        Me.PnlLpn.Controls.Add(Me.Panel2)
        Me.PnlLpn.Controls.Add(Me.pnlFiltro)
        Me.PnlLpn.Controls.Add(Me.pnlLocationEmty)
        Me.PnlLpn.Controls.Add(Me.pnlQty)
        Me.PnlLpn.Controls.Add(Me.pnlAltQty)
        Me.PnlLpn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlLpn.Location = New System.Drawing.Point(0, 0)
        Me.PnlLpn.Name = "PnlLpn"
        Me.PnlLpn.Size = New System.Drawing.Size(240, 247)
        '
        'pbLocationEmty
        '
        Me.pbLocationEmty.Image = CType(resources.GetObject("pbLocationEmty.Image"), System.Drawing.Image)
        Me.pbLocationEmty.Location = New System.Drawing.Point(61, 23)
        Me.pbLocationEmty.Name = "pbLocationEmty"
        Me.pbLocationEmty.Size = New System.Drawing.Size(123, 124)
        Me.pbLocationEmty.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        '
        'ListView1
        '
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.FullRowSelect = True
        Me.ListView1.Location = New System.Drawing.Point(0, 22)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(240, 144)
        Me.ListView1.TabIndex = 21
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lblTotal)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 166)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(240, 20)
        '
        'lblTotal
        '
        Me.lblTotal.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotal.Location = New System.Drawing.Point(92, 2)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(92, 16)
        Me.lblTotal.Text = "100"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(0, 2)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 16)
        Me.Label2.Text = "Total Registros:"
        '
        'pnlFiltro
        '
        Me.pnlFiltro.Controls.Add(Me.txtFilter)
        Me.pnlFiltro.Controls.Add(Me.cmbFilter)
        Me.pnlFiltro.Controls.Add(Me.Label1)
        Me.pnlFiltro.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlFiltro.Location = New System.Drawing.Point(0, 0)
        Me.pnlFiltro.Name = "pnlFiltro"
        Me.pnlFiltro.Size = New System.Drawing.Size(240, 22)
        '
        'txtFilter
        '
        Me.txtFilter.Location = New System.Drawing.Point(136, 0)
        Me.txtFilter.Name = "txtFilter"
        Me.txtFilter.Size = New System.Drawing.Size(100, 21)
        Me.txtFilter.TabIndex = 2
        '
        'cmbFilter
        '
        Me.cmbFilter.Location = New System.Drawing.Point(37, 0)
        Me.cmbFilter.Name = "cmbFilter"
        Me.cmbFilter.Size = New System.Drawing.Size(98, 22)
        Me.cmbFilter.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(0, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 16)
        Me.Label1.Text = "Filtro:"
        '
        'pnlLocationEmty
        '
        Me.pnlLocationEmty.Controls.Add(Me.chkLocationEmty)
        Me.pnlLocationEmty.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlLocationEmty.Location = New System.Drawing.Point(0, 186)
        Me.pnlLocationEmty.Name = "pnlLocationEmty"
        Me.pnlLocationEmty.Size = New System.Drawing.Size(240, 19)
        Me.pnlLocationEmty.Visible = False
        '
        'chkLocationEmty
        '
        Me.chkLocationEmty.Location = New System.Drawing.Point(1, 2)
        Me.chkLocationEmty.Name = "chkLocationEmty"
        Me.chkLocationEmty.Size = New System.Drawing.Size(235, 15)
        Me.chkLocationEmty.TabIndex = 0
        Me.chkLocationEmty.Text = "Ubicación Vacía"
        '
        'pnlQty
        '
        Me.pnlQty.BackColor = System.Drawing.Color.White
        Me.pnlQty.Controls.Add(Me.Label3)
        Me.pnlQty.Controls.Add(Me.txtQty)
        Me.pnlQty.Controls.Add(Me.lblQty)
        Me.pnlQty.Controls.Add(Me.btnPanelAltQty)
        Me.pnlQty.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlQty.Location = New System.Drawing.Point(0, 205)
        Me.pnlQty.Name = "pnlQty"
        Me.pnlQty.Size = New System.Drawing.Size(240, 21)
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label3.Location = New System.Drawing.Point(39, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 21)
        Me.Label3.Text = "Cantidad:"
        '
        'txtQty
        '
        Me.txtQty.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtQty.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtQty.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.txtQty.Location = New System.Drawing.Point(90, 0)
        Me.txtQty.Name = "txtQty"
        Me.txtQty.Size = New System.Drawing.Size(70, 19)
        Me.txtQty.TabIndex = 26
        '
        'lblQty
        '
        Me.lblQty.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblQty.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblQty.Location = New System.Drawing.Point(160, 0)
        Me.lblQty.Name = "lblQty"
        Me.lblQty.Size = New System.Drawing.Size(80, 21)
        '
        'btnPanelAltQty
        '
        Me.btnPanelAltQty.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnPanelAltQty.Location = New System.Drawing.Point(0, 0)
        Me.btnPanelAltQty.Name = "btnPanelAltQty"
        Me.btnPanelAltQty.Size = New System.Drawing.Size(10, 21)
        Me.btnPanelAltQty.TabIndex = 21
        Me.btnPanelAltQty.Visible = False
        '
        'pnlAltQty
        '
        Me.pnlAltQty.BackColor = System.Drawing.Color.White
        Me.pnlAltQty.Controls.Add(Me.txtAltQty)
        Me.pnlAltQty.Controls.Add(Me.LblAltUom)
        Me.pnlAltQty.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlAltQty.Location = New System.Drawing.Point(0, 226)
        Me.pnlAltQty.Name = "pnlAltQty"
        Me.pnlAltQty.Size = New System.Drawing.Size(240, 21)
        Me.pnlAltQty.Visible = False
        '
        'txtAltQty
        '
        Me.txtAltQty.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtAltQty.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtAltQty.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.txtAltQty.Location = New System.Drawing.Point(90, 0)
        Me.txtAltQty.Name = "txtAltQty"
        Me.txtAltQty.Size = New System.Drawing.Size(70, 19)
        Me.txtAltQty.TabIndex = 21
        '
        'LblAltUom
        '
        Me.LblAltUom.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblAltUom.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblAltUom.Location = New System.Drawing.Point(160, 0)
        Me.LblAltUom.Name = "LblAltUom"
        Me.LblAltUom.Size = New System.Drawing.Size(80, 21)
        '
        'MitScanCodes
        '
        Me.MitScanCodes.Text = "Lectura de codigos"
        '
        'InventoryTask4Frm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 266)
        Me.Controls.Add(Me.PnlContainer)
        Me.Controls.Add(Me.PanelSuperior)
        Me.KeyPreview = True
        Me.Menu = Me.mainMenu1
        Me.Name = "InventoryTask4Frm"
        Me.Text = "InventoryTask"
        Me.PanelSuperior.ResumeLayout(False)
        Me.PnlContainer.ResumeLayout(False)
        Me.pnlForm.ResumeLayout(False)
        Me.PnlLotAndDates.ResumeLayout(False)
        Me.pnlPeso.ResumeLayout(False)
        Me.pnlLocationEmptyFrm.ResumeLayout(False)
        Me.pnlAltQtyFrm.ResumeLayout(False)
        Me.PnlPrimaryQty.ResumeLayout(False)
        Me.PnlSkuDescription.ResumeLayout(False)
        Me.PnlNavigator.ResumeLayout(False)
        Me.PnlBtnNavLineLeft.ResumeLayout(False)
        Me.PnlTaskLinesNavigator.ResumeLayout(False)
        Me.PnlBtnsSwitchForm.ResumeLayout(False)
        Me.PnlLpn.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.pnlFiltro.ResumeLayout(False)
        Me.pnlLocationEmty.ResumeLayout(False)
        Me.pnlQty.ResumeLayout(False)
        Me.pnlAltQty.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelSuperior As System.Windows.Forms.Panel
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents LblCurrentUser As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PnlContainer As System.Windows.Forms.Panel
    Friend WithEvents PnlTaskLinesNavigator As System.Windows.Forms.Panel
    Friend WithEvents LblTaskLocation As System.Windows.Forms.Label
    Friend WithEvents LblTaskLocationNavigator As System.Windows.Forms.Label
    Friend WithEvents PnlBtnsSwitchForm As System.Windows.Forms.Panel
    Friend WithEvents BtnNextLine As System.Windows.Forms.Button
    Friend WithEvents BtnPreviousLine As System.Windows.Forms.Button
    Friend WithEvents PnlLpn As System.Windows.Forms.Panel
    Friend WithEvents MitAceptar As System.Windows.Forms.MenuItem
    Friend WithEvents pnlQty As System.Windows.Forms.Panel
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents MinMenu As System.Windows.Forms.MenuItem
    Friend WithEvents MitLocationCounts As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MitAtras As System.Windows.Forms.MenuItem
    Friend WithEvents pnlLocationEmty As System.Windows.Forms.Panel
    Friend WithEvents chkLocationEmty As System.Windows.Forms.CheckBox
    Friend WithEvents pbLocationEmty As System.Windows.Forms.PictureBox
    Friend WithEvents pnlFiltro As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbFilter As System.Windows.Forms.ComboBox
    Friend WithEvents txtFilter As System.Windows.Forms.TextBox
    Friend WithEvents pnlForm As System.Windows.Forms.Panel
    Friend WithEvents lblCantidad As System.Windows.Forms.Label
    Friend WithEvents txtQtyFrm As System.Windows.Forms.TextBox
    Friend WithEvents PnlNavigator As System.Windows.Forms.Panel
    Friend WithEvents LblLpnSelected As System.Windows.Forms.Label
    Friend WithEvents LblRangeLpn As System.Windows.Forms.Label
    Friend WithEvents PnlBtnNavLineLeft As System.Windows.Forms.Panel
    Friend WithEvents BtnNextRangeLpn As System.Windows.Forms.Button
    Friend WithEvents BtnPreviousRangeLpn As System.Windows.Forms.Button
    Friend WithEvents btnChangeView As System.Windows.Forms.Button
    Friend WithEvents pnlAltQty As System.Windows.Forms.Panel
    Friend WithEvents LblAltUom As System.Windows.Forms.Label
    Friend WithEvents btnPanelAltQty As System.Windows.Forms.Button
    Friend WithEvents txtQty As System.Windows.Forms.TextBox
    Friend WithEvents lblQty As System.Windows.Forms.Label
    Friend WithEvents txtAltQty As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblQtyFrm As System.Windows.Forms.Label
    Friend WithEvents btnPanelAltQtyFrm As System.Windows.Forms.Button
    Friend WithEvents pnlAltQtyFrm As System.Windows.Forms.Panel
    Friend WithEvents txtAltQtyFrm As System.Windows.Forms.TextBox
    Friend WithEvents LblAltUomFrm As System.Windows.Forms.Label
    Friend WithEvents PnlPrimaryQty As System.Windows.Forms.Panel
    Friend WithEvents PnlSkuDescription As System.Windows.Forms.Panel
    Friend WithEvents lblDescripcionFrm As System.Windows.Forms.Label
    Friend WithEvents lblSkuFrm As System.Windows.Forms.Label
    Friend WithEvents lblDescripcion As System.Windows.Forms.Label
    Friend WithEvents lblSku As System.Windows.Forms.Label
    Friend WithEvents pnlLocationEmptyFrm As System.Windows.Forms.Panel
    Friend WithEvents chkLocationEmptyFrm As System.Windows.Forms.CheckBox
    Friend WithEvents MitAdicionar As System.Windows.Forms.MenuItem
    Friend WithEvents pbLocationEmtyFrm As System.Windows.Forms.PictureBox
    Friend WithEvents pnlPeso As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtPeso As System.Windows.Forms.TextBox
    Friend WithEvents LblWeight As System.Windows.Forms.Label
    Friend WithEvents PnlLotAndDates As System.Windows.Forms.Panel
    Friend WithEvents lblEstadoFrm As System.Windows.Forms.Label
    Friend WithEvents lblFechaExpedicionFrm As System.Windows.Forms.Label
    Friend WithEvents lblFechaFabricacionFrm As System.Windows.Forms.Label
    Friend WithEvents lblLoteFrm As System.Windows.Forms.Label
    Friend WithEvents lblLpnFrm As System.Windows.Forms.Label
    Friend WithEvents lblEstado As System.Windows.Forms.Label
    Friend WithEvents lblFechaExpedicion As System.Windows.Forms.Label
    Friend WithEvents lblFechaFabricacion As System.Windows.Forms.Label
    Friend WithEvents lblLote As System.Windows.Forms.Label
    Friend WithEvents lblLpn As System.Windows.Forms.Label
    Friend WithEvents MitLocationList As System.Windows.Forms.MenuItem
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LblUoMWeigth As System.Windows.Forms.Label
    Friend WithEvents MitScanCodes As System.Windows.Forms.MenuItem
End Class
