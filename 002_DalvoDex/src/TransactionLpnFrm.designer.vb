<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TransactionLpnFrm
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TransactionLpnFrm))
    Me.mainMenu1 = New System.Windows.Forms.MainMenu
    Me.MIBackForm = New System.Windows.Forms.MenuItem
    Me.PanelSuperior = New System.Windows.Forms.Panel
    Me.PictureBox1 = New System.Windows.Forms.PictureBox
    Me.LblTitle = New System.Windows.Forms.Label
    Me.LblCurrentUser = New System.Windows.Forms.Label
    Me.Label9 = New System.Windows.Forms.Label
    Me.PanelBuscar = New System.Windows.Forms.Panel
    Me.PnlDetailSrc = New System.Windows.Forms.Panel
    Me.LpnInfoPnl = New System.Windows.Forms.Panel
    Me.BtnSelectLpnSrc = New System.Windows.Forms.Button
    Me.LblLpnCode = New System.Windows.Forms.Label
    Me.LblLpnDescription = New System.Windows.Forms.Label
    Me.BtnChildSrc = New System.Windows.Forms.Button
    Me.LpnInfoLineLbl = New System.Windows.Forms.Label
    Me.ItemInfoPnl = New System.Windows.Forms.Panel
    Me.BtnSelectItemSrc = New System.Windows.Forms.Button
    Me.LblItemCodeSrc = New System.Windows.Forms.Label
    Me.LblItemDescription = New System.Windows.Forms.Label
    Me.LblItemQtySrc = New System.Windows.Forms.Label
    Me.LblItemUomSrc = New System.Windows.Forms.Label
    Me.ItemInfoLineLbl = New System.Windows.Forms.Label
    Me.PnlNavigatorSearchSrc = New System.Windows.Forms.Panel
    Me.TxtListSkuSearchSrc = New System.Windows.Forms.TextBox
    Me.LblSkuListSearchSrc = New System.Windows.Forms.Label
    Me.PnlNavigatorOverSrc = New System.Windows.Forms.Panel
    Me.Panel6 = New System.Windows.Forms.Panel
    Me.LblRangeLpnSrc = New System.Windows.Forms.Label
    Me.Panel7 = New System.Windows.Forms.Panel
    Me.BtnMoreLpnSrc = New System.Windows.Forms.Button
    Me.BtnRefreshLpnSrc = New System.Windows.Forms.Button
    Me.BtnPreviousRangeLpnSrc = New System.Windows.Forms.Button
    Me.BtnNextRangeLpnSrc = New System.Windows.Forms.Button
    Me.PnlSrcHead = New System.Windows.Forms.Panel
    Me.Label3 = New System.Windows.Forms.Label
    Me.BtnInterfaceSrc = New System.Windows.Forms.Button
    Me.LblLpnLocationSrc = New System.Windows.Forms.Label
    Me.LblLpnStatusSrc = New System.Windows.Forms.Label
    Me.TxtLpnSrc = New System.Windows.Forms.TextBox
    Me.LblSource = New System.Windows.Forms.Label
    Me.LblDestination = New System.Windows.Forms.Label
    Me.TxtLpnDst = New System.Windows.Forms.TextBox
    Me.PanelDetalle = New System.Windows.Forms.Panel
    Me.PnlDetailDst = New System.Windows.Forms.Panel
    Me.Panel1 = New System.Windows.Forms.Panel
    Me.BtnSelectLpnDst = New System.Windows.Forms.Button
    Me.LblLpnCodeDst = New System.Windows.Forms.Label
    Me.LblLpnDescriptionDst = New System.Windows.Forms.Label
    Me.BtnChildDst = New System.Windows.Forms.Button
    Me.Label4 = New System.Windows.Forms.Label
    Me.Panel2 = New System.Windows.Forms.Panel
    Me.BtnSelectItemDst = New System.Windows.Forms.Button
    Me.Label2 = New System.Windows.Forms.Label
    Me.LblItemDescriptionDst = New System.Windows.Forms.Label
    Me.Label5 = New System.Windows.Forms.Label
    Me.Label6 = New System.Windows.Forms.Label
    Me.Label7 = New System.Windows.Forms.Label
    Me.PnlNavigatorSearch = New System.Windows.Forms.Panel
    Me.TxtListSku = New System.Windows.Forms.TextBox
    Me.LblPickingListSearch = New System.Windows.Forms.Label
    Me.PnlDstHead = New System.Windows.Forms.Panel
    Me.PnlRelocation = New System.Windows.Forms.Panel
    Me.Label1 = New System.Windows.Forms.Label
    Me.BtnInterfaceDst = New System.Windows.Forms.Button
    Me.LblLpnStatusDst = New System.Windows.Forms.Label
    Me.LblLpnLocationDst = New System.Windows.Forms.Label
    Me.PnlFotter = New System.Windows.Forms.Panel
    Me.BtnTransaction = New System.Windows.Forms.Button
    Me.PnlSelect = New System.Windows.Forms.Panel
    Me.TxtQtySrc = New System.Windows.Forms.TextBox
    Me.LblSelectSrc = New System.Windows.Forms.Label
    Me.TabControl1 = New System.Windows.Forms.TabControl
    Me.TbSource = New System.Windows.Forms.TabPage
    Me.TbDestination = New System.Windows.Forms.TabPage
    Me.PnlNavigator = New System.Windows.Forms.Panel
    Me.LblRangeLpnDst = New System.Windows.Forms.Label
    Me.Panel3 = New System.Windows.Forms.Panel
    Me.BtnMoreLpnDst = New System.Windows.Forms.Button
    Me.BtnRefreshLpnDst = New System.Windows.Forms.Button
    Me.BtnPreviousRangeLpnDst = New System.Windows.Forms.Button
    Me.BtnNextRangeLpnDst = New System.Windows.Forms.Button
    Me.dsConsulta = New DalvoDex.ConsultaDataSet
    Me.dsConsultaDst = New DalvoDex.ConsultaDataSet
    Me.PanelSuperior.SuspendLayout()
    Me.PanelBuscar.SuspendLayout()
    Me.PnlDetailSrc.SuspendLayout()
    Me.LpnInfoPnl.SuspendLayout()
    Me.ItemInfoPnl.SuspendLayout()
    Me.PnlNavigatorSearchSrc.SuspendLayout()
    Me.PnlNavigatorOverSrc.SuspendLayout()
    Me.Panel6.SuspendLayout()
    Me.Panel7.SuspendLayout()
    Me.PnlSrcHead.SuspendLayout()
    Me.PanelDetalle.SuspendLayout()
    Me.PnlDetailDst.SuspendLayout()
    Me.Panel1.SuspendLayout()
    Me.Panel2.SuspendLayout()
    Me.PnlNavigatorSearch.SuspendLayout()
    Me.PnlDstHead.SuspendLayout()
    Me.PnlFotter.SuspendLayout()
    Me.PnlSelect.SuspendLayout()
    Me.TabControl1.SuspendLayout()
    Me.TbSource.SuspendLayout()
    Me.TbDestination.SuspendLayout()
    Me.PnlNavigator.SuspendLayout()
    Me.Panel3.SuspendLayout()
    CType(Me.dsConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.dsConsultaDst, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'mainMenu1
    '
    Me.mainMenu1.MenuItems.Add(Me.MIBackForm)
    '
    'MIBackForm
    '
    Me.MIBackForm.Text = "Atras"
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
    'PanelBuscar
    '
    Me.PanelBuscar.Controls.Add(Me.PnlDetailSrc)
    Me.PanelBuscar.Controls.Add(Me.PnlNavigatorSearchSrc)
    Me.PanelBuscar.Controls.Add(Me.PnlNavigatorOverSrc)
    Me.PanelBuscar.Controls.Add(Me.PnlSrcHead)
    Me.PanelBuscar.Dock = System.Windows.Forms.DockStyle.Fill
    Me.PanelBuscar.Location = New System.Drawing.Point(0, 0)
    Me.PanelBuscar.Name = "PanelBuscar"
    Me.PanelBuscar.Size = New System.Drawing.Size(240, 171)
    '
    'PnlDetailSrc
    '
    Me.PnlDetailSrc.AutoScroll = True
    Me.PnlDetailSrc.Controls.Add(Me.LpnInfoPnl)
    Me.PnlDetailSrc.Controls.Add(Me.ItemInfoPnl)
    Me.PnlDetailSrc.Dock = System.Windows.Forms.DockStyle.Fill
    Me.PnlDetailSrc.Location = New System.Drawing.Point(0, 42)
    Me.PnlDetailSrc.Name = "PnlDetailSrc"
    Me.PnlDetailSrc.Size = New System.Drawing.Size(240, 81)
    '
    'LpnInfoPnl
    '
    Me.LpnInfoPnl.Controls.Add(Me.BtnSelectLpnSrc)
    Me.LpnInfoPnl.Controls.Add(Me.LblLpnCode)
    Me.LpnInfoPnl.Controls.Add(Me.LblLpnDescription)
    Me.LpnInfoPnl.Controls.Add(Me.BtnChildSrc)
    Me.LpnInfoPnl.Controls.Add(Me.LpnInfoLineLbl)
    Me.LpnInfoPnl.Dock = System.Windows.Forms.DockStyle.Top
    Me.LpnInfoPnl.Location = New System.Drawing.Point(0, 32)
    Me.LpnInfoPnl.Name = "LpnInfoPnl"
    Me.LpnInfoPnl.Size = New System.Drawing.Size(240, 32)
    Me.LpnInfoPnl.Tag = New Date(2013, 8, 23, 12, 8, 2, 907)
    '
    'BtnSelectLpnSrc
    '
    Me.BtnSelectLpnSrc.BackColor = System.Drawing.Color.DodgerBlue
    Me.BtnSelectLpnSrc.Location = New System.Drawing.Point(3, 3)
    Me.BtnSelectLpnSrc.Name = "BtnSelectLpnSrc"
    Me.BtnSelectLpnSrc.Size = New System.Drawing.Size(18, 18)
    Me.BtnSelectLpnSrc.TabIndex = 5
    '
    'LblLpnCode
    '
    Me.LblLpnCode.Font = New System.Drawing.Font("Tahoma", 8.6!, System.Drawing.FontStyle.Bold)
    Me.LblLpnCode.ForeColor = System.Drawing.Color.DarkBlue
    Me.LblLpnCode.Location = New System.Drawing.Point(21, 1)
    Me.LblLpnCode.Name = "LblLpnCode"
    Me.LblLpnCode.Size = New System.Drawing.Size(90, 11)
    Me.LblLpnCode.Text = "Code"
    '
    'LblLpnDescription
    '
    Me.LblLpnDescription.ForeColor = System.Drawing.Color.Black
    Me.LblLpnDescription.Location = New System.Drawing.Point(21, 14)
    Me.LblLpnDescription.Name = "LblLpnDescription"
    Me.LblLpnDescription.Size = New System.Drawing.Size(130, 14)
    Me.LblLpnDescription.Text = "Description"
    '
    'BtnChildSrc
    '
    Me.BtnChildSrc.BackColor = System.Drawing.Color.LightGray
    Me.BtnChildSrc.Location = New System.Drawing.Point(173, 3)
    Me.BtnChildSrc.Name = "BtnChildSrc"
    Me.BtnChildSrc.Size = New System.Drawing.Size(50, 22)
    Me.BtnChildSrc.TabIndex = 3
    Me.BtnChildSrc.Text = "[123]"
    '
    'LpnInfoLineLbl
    '
    Me.LpnInfoLineLbl.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.LpnInfoLineLbl.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
    Me.LpnInfoLineLbl.ForeColor = System.Drawing.Color.DarkGray
    Me.LpnInfoLineLbl.Location = New System.Drawing.Point(0, 18)
    Me.LpnInfoLineLbl.Name = "LpnInfoLineLbl"
    Me.LpnInfoLineLbl.Size = New System.Drawing.Size(240, 14)
    Me.LpnInfoLineLbl.Text = "__________________________________"
    Me.LpnInfoLineLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
    '
    'ItemInfoPnl
    '
    Me.ItemInfoPnl.Controls.Add(Me.BtnSelectItemSrc)
    Me.ItemInfoPnl.Controls.Add(Me.LblItemCodeSrc)
    Me.ItemInfoPnl.Controls.Add(Me.LblItemDescription)
    Me.ItemInfoPnl.Controls.Add(Me.LblItemQtySrc)
    Me.ItemInfoPnl.Controls.Add(Me.LblItemUomSrc)
    Me.ItemInfoPnl.Controls.Add(Me.ItemInfoLineLbl)
    Me.ItemInfoPnl.Dock = System.Windows.Forms.DockStyle.Top
    Me.ItemInfoPnl.Location = New System.Drawing.Point(0, 0)
    Me.ItemInfoPnl.Name = "ItemInfoPnl"
    Me.ItemInfoPnl.Size = New System.Drawing.Size(240, 32)
    Me.ItemInfoPnl.Tag = New Date(2013, 8, 23, 14, 7, 57, 68)
    '
    'BtnSelectItemSrc
    '
    Me.BtnSelectItemSrc.BackColor = System.Drawing.Color.DodgerBlue
    Me.BtnSelectItemSrc.Location = New System.Drawing.Point(3, 6)
    Me.BtnSelectItemSrc.Name = "BtnSelectItemSrc"
    Me.BtnSelectItemSrc.Size = New System.Drawing.Size(18, 18)
    Me.BtnSelectItemSrc.TabIndex = 6
    '
    'LblItemCodeSrc
    '
    Me.LblItemCodeSrc.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
    Me.LblItemCodeSrc.ForeColor = System.Drawing.Color.DarkBlue
    Me.LblItemCodeSrc.Location = New System.Drawing.Point(21, 1)
    Me.LblItemCodeSrc.Name = "LblItemCodeSrc"
    Me.LblItemCodeSrc.Size = New System.Drawing.Size(92, 12)
    Me.LblItemCodeSrc.Text = "Code"
    '
    'LblItemDescription
    '
    Me.LblItemDescription.ForeColor = System.Drawing.Color.Black
    Me.LblItemDescription.Location = New System.Drawing.Point(21, 14)
    Me.LblItemDescription.Name = "LblItemDescription"
    Me.LblItemDescription.Size = New System.Drawing.Size(215, 15)
    Me.LblItemDescription.Text = "Description"
    '
    'LblItemQtySrc
    '
    Me.LblItemQtySrc.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
    Me.LblItemQtySrc.ForeColor = System.Drawing.Color.Black
    Me.LblItemQtySrc.Location = New System.Drawing.Point(117, 1)
    Me.LblItemQtySrc.Name = "LblItemQtySrc"
    Me.LblItemQtySrc.Size = New System.Drawing.Size(60, 12)
    Me.LblItemQtySrc.Text = "Qty"
    '
    'LblItemUomSrc
    '
    Me.LblItemUomSrc.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
    Me.LblItemUomSrc.ForeColor = System.Drawing.Color.Black
    Me.LblItemUomSrc.Location = New System.Drawing.Point(182, 1)
    Me.LblItemUomSrc.Name = "LblItemUomSrc"
    Me.LblItemUomSrc.Size = New System.Drawing.Size(50, 12)
    Me.LblItemUomSrc.Text = "Uom"
    '
    'ItemInfoLineLbl
    '
    Me.ItemInfoLineLbl.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.ItemInfoLineLbl.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
    Me.ItemInfoLineLbl.ForeColor = System.Drawing.Color.DarkGray
    Me.ItemInfoLineLbl.Location = New System.Drawing.Point(0, 18)
    Me.ItemInfoLineLbl.Name = "ItemInfoLineLbl"
    Me.ItemInfoLineLbl.Size = New System.Drawing.Size(240, 14)
    Me.ItemInfoLineLbl.Text = "__________________________________"
    Me.ItemInfoLineLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
    '
    'PnlNavigatorSearchSrc
    '
    Me.PnlNavigatorSearchSrc.Controls.Add(Me.TxtListSkuSearchSrc)
    Me.PnlNavigatorSearchSrc.Controls.Add(Me.LblSkuListSearchSrc)
    Me.PnlNavigatorSearchSrc.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.PnlNavigatorSearchSrc.Location = New System.Drawing.Point(0, 123)
    Me.PnlNavigatorSearchSrc.Name = "PnlNavigatorSearchSrc"
    Me.PnlNavigatorSearchSrc.Size = New System.Drawing.Size(240, 24)
    Me.PnlNavigatorSearchSrc.Visible = False
    '
    'TxtListSkuSearchSrc
    '
    Me.TxtListSkuSearchSrc.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtListSkuSearchSrc.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
    Me.TxtListSkuSearchSrc.Location = New System.Drawing.Point(76, 0)
    Me.TxtListSkuSearchSrc.Name = "TxtListSkuSearchSrc"
    Me.TxtListSkuSearchSrc.Size = New System.Drawing.Size(164, 19)
    Me.TxtListSkuSearchSrc.TabIndex = 1
    '
    'LblSkuListSearchSrc
    '
    Me.LblSkuListSearchSrc.Dock = System.Windows.Forms.DockStyle.Left
    Me.LblSkuListSearchSrc.Location = New System.Drawing.Point(0, 0)
    Me.LblSkuListSearchSrc.Name = "LblSkuListSearchSrc"
    Me.LblSkuListSearchSrc.Size = New System.Drawing.Size(76, 24)
    Me.LblSkuListSearchSrc.Text = "Buscar"
    Me.LblSkuListSearchSrc.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'PnlNavigatorOverSrc
    '
    Me.PnlNavigatorOverSrc.Controls.Add(Me.Panel6)
    Me.PnlNavigatorOverSrc.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.PnlNavigatorOverSrc.Location = New System.Drawing.Point(0, 147)
    Me.PnlNavigatorOverSrc.Name = "PnlNavigatorOverSrc"
    Me.PnlNavigatorOverSrc.Size = New System.Drawing.Size(240, 24)
    '
    'Panel6
    '
    Me.Panel6.Controls.Add(Me.LblRangeLpnSrc)
    Me.Panel6.Controls.Add(Me.Panel7)
    Me.Panel6.Controls.Add(Me.BtnPreviousRangeLpnSrc)
    Me.Panel6.Controls.Add(Me.BtnNextRangeLpnSrc)
    Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.Panel6.Location = New System.Drawing.Point(0, 0)
    Me.Panel6.Name = "Panel6"
    Me.Panel6.Size = New System.Drawing.Size(240, 24)
    '
    'LblRangeLpnSrc
    '
    Me.LblRangeLpnSrc.Dock = System.Windows.Forms.DockStyle.Top
    Me.LblRangeLpnSrc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
    Me.LblRangeLpnSrc.ForeColor = System.Drawing.Color.Gray
    Me.LblRangeLpnSrc.Location = New System.Drawing.Point(57, 0)
    Me.LblRangeLpnSrc.Name = "LblRangeLpnSrc"
    Me.LblRangeLpnSrc.Size = New System.Drawing.Size(123, 16)
    Me.LblRangeLpnSrc.Text = "100 - 120 de 185"
    Me.LblRangeLpnSrc.TextAlign = System.Drawing.ContentAlignment.TopCenter
    '
    'Panel7
    '
    Me.Panel7.Controls.Add(Me.BtnMoreLpnSrc)
    Me.Panel7.Controls.Add(Me.BtnRefreshLpnSrc)
    Me.Panel7.Dock = System.Windows.Forms.DockStyle.Left
    Me.Panel7.Location = New System.Drawing.Point(0, 0)
    Me.Panel7.Name = "Panel7"
    Me.Panel7.Size = New System.Drawing.Size(57, 24)
    '
    'BtnMoreLpnSrc
    '
    Me.BtnMoreLpnSrc.Dock = System.Windows.Forms.DockStyle.Left
    Me.BtnMoreLpnSrc.Location = New System.Drawing.Point(0, 0)
    Me.BtnMoreLpnSrc.Name = "BtnMoreLpnSrc"
    Me.BtnMoreLpnSrc.Size = New System.Drawing.Size(27, 24)
    Me.BtnMoreLpnSrc.TabIndex = 3
    Me.BtnMoreLpnSrc.Text = " ^ "
    '
    'BtnRefreshLpnSrc
    '
    Me.BtnRefreshLpnSrc.Dock = System.Windows.Forms.DockStyle.Right
    Me.BtnRefreshLpnSrc.Location = New System.Drawing.Point(27, 0)
    Me.BtnRefreshLpnSrc.Name = "BtnRefreshLpnSrc"
    Me.BtnRefreshLpnSrc.Size = New System.Drawing.Size(30, 24)
    Me.BtnRefreshLpnSrc.TabIndex = 0
    Me.BtnRefreshLpnSrc.Text = "*"
    '
    'BtnPreviousRangeLpnSrc
    '
    Me.BtnPreviousRangeLpnSrc.Dock = System.Windows.Forms.DockStyle.Right
    Me.BtnPreviousRangeLpnSrc.Enabled = False
    Me.BtnPreviousRangeLpnSrc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold)
    Me.BtnPreviousRangeLpnSrc.Location = New System.Drawing.Point(180, 0)
    Me.BtnPreviousRangeLpnSrc.Name = "BtnPreviousRangeLpnSrc"
    Me.BtnPreviousRangeLpnSrc.Size = New System.Drawing.Size(30, 24)
    Me.BtnPreviousRangeLpnSrc.TabIndex = 25
    Me.BtnPreviousRangeLpnSrc.Text = "<"
    '
    'BtnNextRangeLpnSrc
    '
    Me.BtnNextRangeLpnSrc.Dock = System.Windows.Forms.DockStyle.Right
    Me.BtnNextRangeLpnSrc.Enabled = False
    Me.BtnNextRangeLpnSrc.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold)
    Me.BtnNextRangeLpnSrc.Location = New System.Drawing.Point(210, 0)
    Me.BtnNextRangeLpnSrc.Name = "BtnNextRangeLpnSrc"
    Me.BtnNextRangeLpnSrc.Size = New System.Drawing.Size(30, 24)
    Me.BtnNextRangeLpnSrc.TabIndex = 24
    Me.BtnNextRangeLpnSrc.Text = ">"
    '
    'PnlSrcHead
    '
    Me.PnlSrcHead.Controls.Add(Me.Label3)
    Me.PnlSrcHead.Controls.Add(Me.BtnInterfaceSrc)
    Me.PnlSrcHead.Controls.Add(Me.LblLpnLocationSrc)
    Me.PnlSrcHead.Controls.Add(Me.LblLpnStatusSrc)
    Me.PnlSrcHead.Controls.Add(Me.TxtLpnSrc)
    Me.PnlSrcHead.Controls.Add(Me.LblSource)
    Me.PnlSrcHead.Dock = System.Windows.Forms.DockStyle.Top
    Me.PnlSrcHead.Location = New System.Drawing.Point(0, 0)
    Me.PnlSrcHead.Name = "PnlSrcHead"
    Me.PnlSrcHead.Size = New System.Drawing.Size(240, 42)
    '
    'Label3
    '
    Me.Label3.BackColor = System.Drawing.Color.Black
    Me.Label3.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
    Me.Label3.Location = New System.Drawing.Point(0, 41)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(240, 1)
    Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
    '
    'BtnInterfaceSrc
    '
    Me.BtnInterfaceSrc.BackColor = System.Drawing.Color.DodgerBlue
    Me.BtnInterfaceSrc.Location = New System.Drawing.Point(207, 20)
    Me.BtnInterfaceSrc.Name = "BtnInterfaceSrc"
    Me.BtnInterfaceSrc.Size = New System.Drawing.Size(30, 20)
    Me.BtnInterfaceSrc.TabIndex = 14
    Me.BtnInterfaceSrc.Visible = False
    '
    'LblLpnLocationSrc
    '
    Me.LblLpnLocationSrc.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
    Me.LblLpnLocationSrc.Location = New System.Drawing.Point(3, 22)
    Me.LblLpnLocationSrc.Name = "LblLpnLocationSrc"
    Me.LblLpnLocationSrc.Size = New System.Drawing.Size(198, 15)
    Me.LblLpnLocationSrc.Tag = ""
    '
    'LblLpnStatusSrc
    '
    Me.LblLpnStatusSrc.BackColor = System.Drawing.Color.Silver
    Me.LblLpnStatusSrc.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
    Me.LblLpnStatusSrc.Location = New System.Drawing.Point(117, 4)
    Me.LblLpnStatusSrc.Name = "LblLpnStatusSrc"
    Me.LblLpnStatusSrc.Size = New System.Drawing.Size(118, 14)
    '
    'TxtLpnSrc
    '
    Me.TxtLpnSrc.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
    Me.TxtLpnSrc.Location = New System.Drawing.Point(46, 2)
    Me.TxtLpnSrc.MaxLength = 32
    Me.TxtLpnSrc.Name = "TxtLpnSrc"
    Me.TxtLpnSrc.Size = New System.Drawing.Size(68, 19)
    Me.TxtLpnSrc.TabIndex = 1
    '
    'LblSource
    '
    Me.LblSource.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
    Me.LblSource.ForeColor = System.Drawing.SystemColors.ControlDarkDark
    Me.LblSource.Location = New System.Drawing.Point(0, 3)
    Me.LblSource.Name = "LblSource"
    Me.LblSource.Size = New System.Drawing.Size(40, 17)
    Me.LblSource.Text = "SRC."
    Me.LblSource.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'LblDestination
    '
    Me.LblDestination.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
    Me.LblDestination.Location = New System.Drawing.Point(3, 2)
    Me.LblDestination.Name = "LblDestination"
    Me.LblDestination.Size = New System.Drawing.Size(40, 17)
    Me.LblDestination.Text = "DEST."
    Me.LblDestination.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'TxtLpnDst
    '
    Me.TxtLpnDst.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
    Me.TxtLpnDst.Location = New System.Drawing.Point(46, 2)
    Me.TxtLpnDst.MaxLength = 32
    Me.TxtLpnDst.Name = "TxtLpnDst"
    Me.TxtLpnDst.Size = New System.Drawing.Size(68, 19)
    Me.TxtLpnDst.TabIndex = 2
    '
    'PanelDetalle
    '
    Me.PanelDetalle.Controls.Add(Me.PnlDetailDst)
    Me.PanelDetalle.Controls.Add(Me.PnlNavigatorSearch)
    Me.PanelDetalle.Controls.Add(Me.PnlDstHead)
    Me.PanelDetalle.Dock = System.Windows.Forms.DockStyle.Fill
    Me.PanelDetalle.Location = New System.Drawing.Point(0, 0)
    Me.PanelDetalle.Name = "PanelDetalle"
    Me.PanelDetalle.Size = New System.Drawing.Size(232, 144)
    '
    'PnlDetailDst
    '
    Me.PnlDetailDst.AutoScroll = True
    Me.PnlDetailDst.Controls.Add(Me.Panel1)
    Me.PnlDetailDst.Controls.Add(Me.Panel2)
    Me.PnlDetailDst.Dock = System.Windows.Forms.DockStyle.Fill
    Me.PnlDetailDst.Location = New System.Drawing.Point(0, 45)
    Me.PnlDetailDst.Name = "PnlDetailDst"
    Me.PnlDetailDst.Size = New System.Drawing.Size(232, 75)
    '
    'Panel1
    '
    Me.Panel1.Controls.Add(Me.BtnSelectLpnDst)
    Me.Panel1.Controls.Add(Me.LblLpnCodeDst)
    Me.Panel1.Controls.Add(Me.LblLpnDescriptionDst)
    Me.Panel1.Controls.Add(Me.BtnChildDst)
    Me.Panel1.Controls.Add(Me.Label4)
    Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
    Me.Panel1.Location = New System.Drawing.Point(0, 32)
    Me.Panel1.Name = "Panel1"
    Me.Panel1.Size = New System.Drawing.Size(232, 31)
    Me.Panel1.Tag = New Date(2013, 8, 23, 12, 8, 2, 907)
    '
    'BtnSelectLpnDst
    '
    Me.BtnSelectLpnDst.BackColor = System.Drawing.Color.LightGray
    Me.BtnSelectLpnDst.Location = New System.Drawing.Point(4, 2)
    Me.BtnSelectLpnDst.Name = "BtnSelectLpnDst"
    Me.BtnSelectLpnDst.Size = New System.Drawing.Size(18, 24)
    Me.BtnSelectLpnDst.TabIndex = 6
    '
    'LblLpnCodeDst
    '
    Me.LblLpnCodeDst.Font = New System.Drawing.Font("Tahoma", 8.6!, System.Drawing.FontStyle.Bold)
    Me.LblLpnCodeDst.ForeColor = System.Drawing.Color.DarkBlue
    Me.LblLpnCodeDst.Location = New System.Drawing.Point(22, 1)
    Me.LblLpnCodeDst.Name = "LblLpnCodeDst"
    Me.LblLpnCodeDst.Size = New System.Drawing.Size(90, 11)
    Me.LblLpnCodeDst.Text = "Code"
    '
    'LblLpnDescriptionDst
    '
    Me.LblLpnDescriptionDst.ForeColor = System.Drawing.Color.Black
    Me.LblLpnDescriptionDst.Location = New System.Drawing.Point(22, 14)
    Me.LblLpnDescriptionDst.Name = "LblLpnDescriptionDst"
    Me.LblLpnDescriptionDst.Size = New System.Drawing.Size(130, 14)
    Me.LblLpnDescriptionDst.Text = "Description"
    '
    'BtnChildDst
    '
    Me.BtnChildDst.BackColor = System.Drawing.Color.LightGray
    Me.BtnChildDst.Location = New System.Drawing.Point(173, 4)
    Me.BtnChildDst.Name = "BtnChildDst"
    Me.BtnChildDst.Size = New System.Drawing.Size(50, 22)
    Me.BtnChildDst.TabIndex = 3
    Me.BtnChildDst.Text = "[123]"
    '
    'Label4
    '
    Me.Label4.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
    Me.Label4.ForeColor = System.Drawing.Color.DarkGray
    Me.Label4.Location = New System.Drawing.Point(0, 17)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(232, 14)
    Me.Label4.Text = "__________________________________"
    Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
    '
    'Panel2
    '
    Me.Panel2.Controls.Add(Me.BtnSelectItemDst)
    Me.Panel2.Controls.Add(Me.Label2)
    Me.Panel2.Controls.Add(Me.LblItemDescriptionDst)
    Me.Panel2.Controls.Add(Me.Label5)
    Me.Panel2.Controls.Add(Me.Label6)
    Me.Panel2.Controls.Add(Me.Label7)
    Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
    Me.Panel2.Location = New System.Drawing.Point(0, 0)
    Me.Panel2.Name = "Panel2"
    Me.Panel2.Size = New System.Drawing.Size(232, 32)
    Me.Panel2.Tag = New Date(2013, 8, 23, 14, 7, 57, 68)
    '
    'BtnSelectItemDst
    '
    Me.BtnSelectItemDst.BackColor = System.Drawing.Color.LightGray
    Me.BtnSelectItemDst.Location = New System.Drawing.Point(4, 3)
    Me.BtnSelectItemDst.Name = "BtnSelectItemDst"
    Me.BtnSelectItemDst.Size = New System.Drawing.Size(18, 24)
    Me.BtnSelectItemDst.TabIndex = 7
    '
    'Label2
    '
    Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
    Me.Label2.ForeColor = System.Drawing.Color.DarkBlue
    Me.Label2.Location = New System.Drawing.Point(22, 1)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(92, 12)
    Me.Label2.Text = "Code"
    '
    'LblItemDescriptionDst
    '
    Me.LblItemDescriptionDst.ForeColor = System.Drawing.Color.Black
    Me.LblItemDescriptionDst.Location = New System.Drawing.Point(22, 14)
    Me.LblItemDescriptionDst.Name = "LblItemDescriptionDst"
    Me.LblItemDescriptionDst.Size = New System.Drawing.Size(198, 15)
    Me.LblItemDescriptionDst.Text = "Description"
    '
    'Label5
    '
    Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
    Me.Label5.ForeColor = System.Drawing.Color.Black
    Me.Label5.Location = New System.Drawing.Point(117, 1)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(64, 12)
    Me.Label5.Text = "Qty"
    '
    'Label6
    '
    Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
    Me.Label6.ForeColor = System.Drawing.Color.Black
    Me.Label6.Location = New System.Drawing.Point(180, 1)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(56, 12)
    Me.Label6.Text = "Uom"
    '
    'Label7
    '
    Me.Label7.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
    Me.Label7.ForeColor = System.Drawing.Color.DarkGray
    Me.Label7.Location = New System.Drawing.Point(0, 18)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New System.Drawing.Size(232, 14)
    Me.Label7.Text = "__________________________________"
    Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
    '
    'PnlNavigatorSearch
    '
    Me.PnlNavigatorSearch.Controls.Add(Me.TxtListSku)
    Me.PnlNavigatorSearch.Controls.Add(Me.LblPickingListSearch)
    Me.PnlNavigatorSearch.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.PnlNavigatorSearch.Location = New System.Drawing.Point(0, 120)
    Me.PnlNavigatorSearch.Name = "PnlNavigatorSearch"
    Me.PnlNavigatorSearch.Size = New System.Drawing.Size(232, 24)
    Me.PnlNavigatorSearch.Visible = False
    '
    'TxtListSku
    '
    Me.TxtListSku.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtListSku.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
    Me.TxtListSku.Location = New System.Drawing.Point(76, 0)
    Me.TxtListSku.Name = "TxtListSku"
    Me.TxtListSku.Size = New System.Drawing.Size(156, 19)
    Me.TxtListSku.TabIndex = 1
    '
    'LblPickingListSearch
    '
    Me.LblPickingListSearch.Dock = System.Windows.Forms.DockStyle.Left
    Me.LblPickingListSearch.Location = New System.Drawing.Point(0, 0)
    Me.LblPickingListSearch.Name = "LblPickingListSearch"
    Me.LblPickingListSearch.Size = New System.Drawing.Size(76, 24)
    Me.LblPickingListSearch.Text = "Buscar"
    Me.LblPickingListSearch.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'PnlDstHead
    '
    Me.PnlDstHead.Controls.Add(Me.PnlRelocation)
    Me.PnlDstHead.Controls.Add(Me.Label1)
    Me.PnlDstHead.Controls.Add(Me.BtnInterfaceDst)
    Me.PnlDstHead.Controls.Add(Me.LblLpnStatusDst)
    Me.PnlDstHead.Controls.Add(Me.LblLpnLocationDst)
    Me.PnlDstHead.Controls.Add(Me.TxtLpnDst)
    Me.PnlDstHead.Controls.Add(Me.LblDestination)
    Me.PnlDstHead.Dock = System.Windows.Forms.DockStyle.Top
    Me.PnlDstHead.Location = New System.Drawing.Point(0, 0)
    Me.PnlDstHead.Name = "PnlDstHead"
    Me.PnlDstHead.Size = New System.Drawing.Size(232, 45)
    '
    'PnlRelocation
    '
    Me.PnlRelocation.BackColor = System.Drawing.SystemColors.Highlight
    Me.PnlRelocation.Enabled = False
    Me.PnlRelocation.Location = New System.Drawing.Point(3, 20)
    Me.PnlRelocation.Name = "PnlRelocation"
    Me.PnlRelocation.Size = New System.Drawing.Size(232, 40)
    Me.PnlRelocation.Visible = False
    '
    'Label1
    '
    Me.Label1.BackColor = System.Drawing.Color.Black
    Me.Label1.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
    Me.Label1.Location = New System.Drawing.Point(0, 44)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(232, 1)
    Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
    '
    'BtnInterfaceDst
    '
    Me.BtnInterfaceDst.BackColor = System.Drawing.Color.DodgerBlue
    Me.BtnInterfaceDst.Location = New System.Drawing.Point(207, 20)
    Me.BtnInterfaceDst.Name = "BtnInterfaceDst"
    Me.BtnInterfaceDst.Size = New System.Drawing.Size(30, 20)
    Me.BtnInterfaceDst.TabIndex = 12
    Me.BtnInterfaceDst.Visible = False
    '
    'LblLpnStatusDst
    '
    Me.LblLpnStatusDst.BackColor = System.Drawing.Color.Silver
    Me.LblLpnStatusDst.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
    Me.LblLpnStatusDst.Location = New System.Drawing.Point(117, 4)
    Me.LblLpnStatusDst.Name = "LblLpnStatusDst"
    Me.LblLpnStatusDst.Size = New System.Drawing.Size(118, 14)
    '
    'LblLpnLocationDst
    '
    Me.LblLpnLocationDst.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
    Me.LblLpnLocationDst.Location = New System.Drawing.Point(3, 22)
    Me.LblLpnLocationDst.Name = "LblLpnLocationDst"
    Me.LblLpnLocationDst.Size = New System.Drawing.Size(198, 15)
    Me.LblLpnLocationDst.Tag = ""
    '
    'PnlFotter
    '
    Me.PnlFotter.Controls.Add(Me.BtnTransaction)
    Me.PnlFotter.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.PnlFotter.Location = New System.Drawing.Point(0, 244)
    Me.PnlFotter.Name = "PnlFotter"
    Me.PnlFotter.Size = New System.Drawing.Size(240, 24)
    '
    'BtnTransaction
    '
    Me.BtnTransaction.Dock = System.Windows.Forms.DockStyle.Fill
    Me.BtnTransaction.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
    Me.BtnTransaction.Location = New System.Drawing.Point(0, 0)
    Me.BtnTransaction.Name = "BtnTransaction"
    Me.BtnTransaction.Size = New System.Drawing.Size(240, 24)
    Me.BtnTransaction.TabIndex = 4
    Me.BtnTransaction.Text = "TRANSACTION"
    '
    'PnlSelect
    '
    Me.PnlSelect.BackColor = System.Drawing.Color.SkyBlue
    Me.PnlSelect.Controls.Add(Me.TxtQtySrc)
    Me.PnlSelect.Controls.Add(Me.LblSelectSrc)
    Me.PnlSelect.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.PnlSelect.Location = New System.Drawing.Point(0, 224)
    Me.PnlSelect.Name = "PnlSelect"
    Me.PnlSelect.Size = New System.Drawing.Size(240, 20)
    '
    'TxtQtySrc
    '
    Me.TxtQtySrc.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
    Me.TxtQtySrc.Location = New System.Drawing.Point(170, 0)
    Me.TxtQtySrc.MaxLength = 32
    Me.TxtQtySrc.Name = "TxtQtySrc"
    Me.TxtQtySrc.Size = New System.Drawing.Size(68, 19)
    Me.TxtQtySrc.TabIndex = 2
    '
    'LblSelectSrc
    '
    Me.LblSelectSrc.Location = New System.Drawing.Point(4, 3)
    Me.LblSelectSrc.Name = "LblSelectSrc"
    Me.LblSelectSrc.Size = New System.Drawing.Size(160, 14)
    '
    'TabControl1
    '
    Me.TabControl1.Controls.Add(Me.TbSource)
    Me.TabControl1.Controls.Add(Me.TbDestination)
    Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TabControl1.Location = New System.Drawing.Point(0, 30)
    Me.TabControl1.Name = "TabControl1"
    Me.TabControl1.SelectedIndex = 0
    Me.TabControl1.Size = New System.Drawing.Size(240, 194)
    Me.TabControl1.TabIndex = 5
    '
    'TbSource
    '
    Me.TbSource.Controls.Add(Me.PanelBuscar)
    Me.TbSource.Location = New System.Drawing.Point(0, 0)
    Me.TbSource.Name = "TbSource"
    Me.TbSource.Size = New System.Drawing.Size(240, 171)
    Me.TbSource.Text = "LpnSource"
    '
    'TbDestination
    '
    Me.TbDestination.Controls.Add(Me.PanelDetalle)
    Me.TbDestination.Controls.Add(Me.PnlNavigator)
    Me.TbDestination.Location = New System.Drawing.Point(0, 0)
    Me.TbDestination.Name = "TbDestination"
    Me.TbDestination.Size = New System.Drawing.Size(232, 168)
    Me.TbDestination.Text = "LpnDestination"
    '
    'PnlNavigator
    '
    Me.PnlNavigator.Controls.Add(Me.LblRangeLpnDst)
    Me.PnlNavigator.Controls.Add(Me.Panel3)
    Me.PnlNavigator.Controls.Add(Me.BtnPreviousRangeLpnDst)
    Me.PnlNavigator.Controls.Add(Me.BtnNextRangeLpnDst)
    Me.PnlNavigator.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.PnlNavigator.Location = New System.Drawing.Point(0, 144)
    Me.PnlNavigator.Name = "PnlNavigator"
    Me.PnlNavigator.Size = New System.Drawing.Size(232, 24)
    '
    'LblRangeLpnDst
    '
    Me.LblRangeLpnDst.Dock = System.Windows.Forms.DockStyle.Top
    Me.LblRangeLpnDst.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
    Me.LblRangeLpnDst.ForeColor = System.Drawing.Color.Gray
    Me.LblRangeLpnDst.Location = New System.Drawing.Point(57, 0)
    Me.LblRangeLpnDst.Name = "LblRangeLpnDst"
    Me.LblRangeLpnDst.Size = New System.Drawing.Size(115, 16)
    Me.LblRangeLpnDst.Text = "100 - 120 de 185"
    Me.LblRangeLpnDst.TextAlign = System.Drawing.ContentAlignment.TopCenter
    '
    'Panel3
    '
    Me.Panel3.Controls.Add(Me.BtnMoreLpnDst)
    Me.Panel3.Controls.Add(Me.BtnRefreshLpnDst)
    Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
    Me.Panel3.Location = New System.Drawing.Point(0, 0)
    Me.Panel3.Name = "Panel3"
    Me.Panel3.Size = New System.Drawing.Size(57, 24)
    '
    'BtnMoreLpnDst
    '
    Me.BtnMoreLpnDst.Dock = System.Windows.Forms.DockStyle.Left
    Me.BtnMoreLpnDst.Location = New System.Drawing.Point(0, 0)
    Me.BtnMoreLpnDst.Name = "BtnMoreLpnDst"
    Me.BtnMoreLpnDst.Size = New System.Drawing.Size(27, 24)
    Me.BtnMoreLpnDst.TabIndex = 3
    Me.BtnMoreLpnDst.Text = " ^ "
    '
    'BtnRefreshLpnDst
    '
    Me.BtnRefreshLpnDst.Dock = System.Windows.Forms.DockStyle.Right
    Me.BtnRefreshLpnDst.Location = New System.Drawing.Point(27, 0)
    Me.BtnRefreshLpnDst.Name = "BtnRefreshLpnDst"
    Me.BtnRefreshLpnDst.Size = New System.Drawing.Size(30, 24)
    Me.BtnRefreshLpnDst.TabIndex = 0
    Me.BtnRefreshLpnDst.Text = "*"
    '
    'BtnPreviousRangeLpnDst
    '
    Me.BtnPreviousRangeLpnDst.Dock = System.Windows.Forms.DockStyle.Right
    Me.BtnPreviousRangeLpnDst.Enabled = False
    Me.BtnPreviousRangeLpnDst.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold)
    Me.BtnPreviousRangeLpnDst.Location = New System.Drawing.Point(172, 0)
    Me.BtnPreviousRangeLpnDst.Name = "BtnPreviousRangeLpnDst"
    Me.BtnPreviousRangeLpnDst.Size = New System.Drawing.Size(30, 24)
    Me.BtnPreviousRangeLpnDst.TabIndex = 25
    Me.BtnPreviousRangeLpnDst.Text = "<"
    '
    'BtnNextRangeLpnDst
    '
    Me.BtnNextRangeLpnDst.Dock = System.Windows.Forms.DockStyle.Right
    Me.BtnNextRangeLpnDst.Enabled = False
    Me.BtnNextRangeLpnDst.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold)
    Me.BtnNextRangeLpnDst.Location = New System.Drawing.Point(202, 0)
    Me.BtnNextRangeLpnDst.Name = "BtnNextRangeLpnDst"
    Me.BtnNextRangeLpnDst.Size = New System.Drawing.Size(30, 24)
    Me.BtnNextRangeLpnDst.TabIndex = 24
    Me.BtnNextRangeLpnDst.Text = ">"
    '
    'dsConsulta
    '
    Me.dsConsulta.DataSetName = "ConsultaDataSet"
    Me.dsConsulta.Prefix = ""
    Me.dsConsulta.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
    '
    'dsConsultaDst
    '
    Me.dsConsultaDst.DataSetName = "ConsultaDataSet"
    Me.dsConsultaDst.Prefix = ""
    Me.dsConsultaDst.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
    '
    'TransactionLpnFrm
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
    Me.AutoScroll = True
    Me.ClientSize = New System.Drawing.Size(240, 268)
    Me.ControlBox = False
    Me.Controls.Add(Me.TabControl1)
    Me.Controls.Add(Me.PnlSelect)
    Me.Controls.Add(Me.PnlFotter)
    Me.Controls.Add(Me.PanelSuperior)
    Me.Menu = Me.mainMenu1
    Me.Name = "TransactionLpnFrm"
    Me.Text = "TransactionLpnFrm"
    Me.PanelSuperior.ResumeLayout(False)
    Me.PanelBuscar.ResumeLayout(False)
    Me.PnlDetailSrc.ResumeLayout(False)
    Me.LpnInfoPnl.ResumeLayout(False)
    Me.ItemInfoPnl.ResumeLayout(False)
    Me.PnlNavigatorSearchSrc.ResumeLayout(False)
    Me.PnlNavigatorOverSrc.ResumeLayout(False)
    Me.Panel6.ResumeLayout(False)
    Me.Panel7.ResumeLayout(False)
    Me.PnlSrcHead.ResumeLayout(False)
    Me.PanelDetalle.ResumeLayout(False)
    Me.PnlDetailDst.ResumeLayout(False)
    Me.Panel1.ResumeLayout(False)
    Me.Panel2.ResumeLayout(False)
    Me.PnlNavigatorSearch.ResumeLayout(False)
    Me.PnlDstHead.ResumeLayout(False)
    Me.PnlFotter.ResumeLayout(False)
    Me.PnlSelect.ResumeLayout(False)
    Me.TabControl1.ResumeLayout(False)
    Me.TbSource.ResumeLayout(False)
    Me.TbDestination.ResumeLayout(False)
    Me.PnlNavigator.ResumeLayout(False)
    Me.Panel3.ResumeLayout(False)
    CType(Me.dsConsulta, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.dsConsultaDst, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents PanelSuperior As System.Windows.Forms.Panel
  Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
  Friend WithEvents LblTitle As System.Windows.Forms.Label
  Friend WithEvents LblCurrentUser As System.Windows.Forms.Label
  Friend WithEvents Label9 As System.Windows.Forms.Label
  Friend WithEvents PanelBuscar As System.Windows.Forms.Panel
  Friend WithEvents LblDestination As System.Windows.Forms.Label
  Friend WithEvents TxtLpnDst As System.Windows.Forms.TextBox
  Friend WithEvents PanelDetalle As System.Windows.Forms.Panel
  Friend WithEvents MIBackForm As System.Windows.Forms.MenuItem
  Friend WithEvents PnlFotter As System.Windows.Forms.Panel
  Friend WithEvents BtnTransaction As System.Windows.Forms.Button
  Friend WithEvents PnlDstHead As System.Windows.Forms.Panel
  Friend WithEvents PnlSelect As System.Windows.Forms.Panel
  Friend WithEvents PnlDetailDst As System.Windows.Forms.Panel
  Friend WithEvents Panel1 As System.Windows.Forms.Panel
  Friend WithEvents LblLpnCodeDst As System.Windows.Forms.Label
  Friend WithEvents LblLpnDescriptionDst As System.Windows.Forms.Label
  Friend WithEvents BtnChildDst As System.Windows.Forms.Button
  Friend WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents Panel2 As System.Windows.Forms.Panel
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents LblItemDescriptionDst As System.Windows.Forms.Label
  Friend WithEvents Label5 As System.Windows.Forms.Label
  Friend WithEvents Label6 As System.Windows.Forms.Label
  Friend WithEvents Label7 As System.Windows.Forms.Label
  Friend WithEvents LblSelectSrc As System.Windows.Forms.Label
  Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
  Friend WithEvents TbSource As System.Windows.Forms.TabPage
  Friend WithEvents TbDestination As System.Windows.Forms.TabPage
  Friend WithEvents LblLpnLocationDst As System.Windows.Forms.Label
  Friend WithEvents LblLpnStatusDst As System.Windows.Forms.Label
  Friend WithEvents BtnInterfaceDst As System.Windows.Forms.Button
  Friend WithEvents PnlNavigatorSearch As System.Windows.Forms.Panel
  Friend WithEvents TxtListSku As System.Windows.Forms.TextBox
  Friend WithEvents LblPickingListSearch As System.Windows.Forms.Label
  Friend WithEvents PnlNavigator As System.Windows.Forms.Panel
  Friend WithEvents LblRangeLpnDst As System.Windows.Forms.Label
  Friend WithEvents Panel3 As System.Windows.Forms.Panel
  Friend WithEvents BtnMoreLpnDst As System.Windows.Forms.Button
  Friend WithEvents BtnRefreshLpnDst As System.Windows.Forms.Button
  Friend WithEvents BtnPreviousRangeLpnDst As System.Windows.Forms.Button
  Friend WithEvents BtnNextRangeLpnDst As System.Windows.Forms.Button
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents BtnSelectLpnDst As System.Windows.Forms.Button
  Friend WithEvents BtnSelectItemDst As System.Windows.Forms.Button
  Friend WithEvents TxtQtySrc As System.Windows.Forms.TextBox
  Friend WithEvents PnlDetailSrc As System.Windows.Forms.Panel
  Friend WithEvents LpnInfoPnl As System.Windows.Forms.Panel
  Friend WithEvents BtnSelectLpnSrc As System.Windows.Forms.Button
  Friend WithEvents LblLpnCode As System.Windows.Forms.Label
  Friend WithEvents LblLpnDescription As System.Windows.Forms.Label
  Friend WithEvents BtnChildSrc As System.Windows.Forms.Button
  Friend WithEvents LpnInfoLineLbl As System.Windows.Forms.Label
  Friend WithEvents ItemInfoPnl As System.Windows.Forms.Panel
  Friend WithEvents BtnSelectItemSrc As System.Windows.Forms.Button
  Friend WithEvents LblItemCodeSrc As System.Windows.Forms.Label
  Friend WithEvents LblItemDescription As System.Windows.Forms.Label
  Friend WithEvents LblItemQtySrc As System.Windows.Forms.Label
  Friend WithEvents LblItemUomSrc As System.Windows.Forms.Label
  Friend WithEvents ItemInfoLineLbl As System.Windows.Forms.Label
  Friend WithEvents PnlNavigatorSearchSrc As System.Windows.Forms.Panel
  Friend WithEvents TxtListSkuSearchSrc As System.Windows.Forms.TextBox
  Friend WithEvents LblSkuListSearchSrc As System.Windows.Forms.Label
  Friend WithEvents PnlNavigatorOverSrc As System.Windows.Forms.Panel
  Friend WithEvents Panel6 As System.Windows.Forms.Panel
  Friend WithEvents LblRangeLpnSrc As System.Windows.Forms.Label
  Friend WithEvents Panel7 As System.Windows.Forms.Panel
  Friend WithEvents BtnMoreLpnSrc As System.Windows.Forms.Button
  Friend WithEvents BtnRefreshLpnSrc As System.Windows.Forms.Button
  Friend WithEvents BtnPreviousRangeLpnSrc As System.Windows.Forms.Button
  Friend WithEvents BtnNextRangeLpnSrc As System.Windows.Forms.Button
  Friend WithEvents PnlSrcHead As System.Windows.Forms.Panel
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents BtnInterfaceSrc As System.Windows.Forms.Button
  Friend WithEvents LblLpnLocationSrc As System.Windows.Forms.Label
  Friend WithEvents LblLpnStatusSrc As System.Windows.Forms.Label
  Friend WithEvents TxtLpnSrc As System.Windows.Forms.TextBox
  Friend WithEvents LblSource As System.Windows.Forms.Label
  Friend WithEvents dsConsulta As DalvoDex.ConsultaDataSet
  Friend WithEvents dsConsultaDst As DalvoDex.ConsultaDataSet
  Friend WithEvents PnlRelocation As System.Windows.Forms.Panel
End Class
