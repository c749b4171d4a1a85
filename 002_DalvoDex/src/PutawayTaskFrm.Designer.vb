<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PutawayTaskFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PutawayTaskFrm))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MIBackForm = New System.Windows.Forms.MenuItem()
        Me.MitLocation = New System.Windows.Forms.MenuItem()
        Me.MitSetTaskLocation = New System.Windows.Forms.MenuItem()
        Me.PanelSuperior = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.LblCurrentUser = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PnlLpn = New System.Windows.Forms.Panel()
        Me.BtnInterface = New System.Windows.Forms.Button()
        Me.LblLocationValue = New System.Windows.Forms.Label()
        Me.LblStatus = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtLpnCode = New System.Windows.Forms.TextBox()
        Me.LblPallet = New System.Windows.Forms.Label()
        Me.PnlButtons = New System.Windows.Forms.Panel()
        Me.BtnPutaway = New System.Windows.Forms.Button()
        Me.PnlConfirm = New System.Windows.Forms.Panel()
        Me.LblConfirmLocationDstValue = New System.Windows.Forms.Label()
        Me.BtnSelectLocation = New System.Windows.Forms.Button()
        Me.LblTaskDescription = New System.Windows.Forms.Label()
        Me.PnlDetail = New System.Windows.Forms.Panel()
        Me.LpnInfoPnl = New System.Windows.Forms.Panel()
        Me.LblLpnCode = New System.Windows.Forms.Label()
        Me.LblLpnDescription = New System.Windows.Forms.Label()
        Me.LpnInfoChildsBtn = New System.Windows.Forms.Button()
        Me.LpnInfoLineLbl = New System.Windows.Forms.Label()
        Me.ItemInfoPnl = New System.Windows.Forms.Panel()
        Me.LblItemCode = New System.Windows.Forms.Label()
        Me.LblItemDescription = New System.Windows.Forms.Label()
        Me.LblItemQty = New System.Windows.Forms.Label()
        Me.LblItemUom = New System.Windows.Forms.Label()
        Me.ItemInfoLineLbl = New System.Windows.Forms.Label()
        Me.PnlNavigatorOver = New System.Windows.Forms.Panel()
        Me.PnlNavigator = New System.Windows.Forms.Panel()
        Me.LblLpnSelected = New System.Windows.Forms.Label()
        Me.LblRangeLpn = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.BtnMoreLpn = New System.Windows.Forms.Button()
        Me.BtnRefreshLpn = New System.Windows.Forms.Button()
        Me.BtnPreviousRangeLpn = New System.Windows.Forms.Button()
        Me.BtnNextRangeLpn = New System.Windows.Forms.Button()
        Me.PnlNavigatorSearch = New System.Windows.Forms.Panel()
        Me.TxtListSku = New System.Windows.Forms.TextBox()
        Me.LblPickingListSearch = New System.Windows.Forms.Label()
        Me.PanelSuperior.SuspendLayout()
        Me.PnlLpn.SuspendLayout()
        Me.PnlButtons.SuspendLayout()
        Me.PnlConfirm.SuspendLayout()
        Me.PnlDetail.SuspendLayout()
        Me.LpnInfoPnl.SuspendLayout()
        Me.ItemInfoPnl.SuspendLayout()
        Me.PnlNavigatorOver.SuspendLayout()
        Me.PnlNavigator.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.PnlNavigatorSearch.SuspendLayout()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MIBackForm)
        Me.mainMenu1.MenuItems.Add(Me.MitLocation)
        '
        'MIBackForm
        '
        Me.MIBackForm.Text = "Atras"
        '
        'MitLocation
        '
        Me.MitLocation.MenuItems.Add(Me.MitSetTaskLocation)
        Me.MitLocation.Text = "Localizacion"
        '
        'MitSetTaskLocation
        '
        Me.MitSetTaskLocation.Text = "Seleccionar"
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
        Me.PnlLpn.Controls.Add(Me.BtnInterface)
        Me.PnlLpn.Controls.Add(Me.LblLocationValue)
        Me.PnlLpn.Controls.Add(Me.LblStatus)
        Me.PnlLpn.Controls.Add(Me.Label1)
        Me.PnlLpn.Controls.Add(Me.TxtLpnCode)
        Me.PnlLpn.Controls.Add(Me.LblPallet)
        Me.PnlLpn.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlLpn.Location = New System.Drawing.Point(0, 30)
        Me.PnlLpn.Name = "PnlLpn"
        Me.PnlLpn.Size = New System.Drawing.Size(240, 42)
        '
        'BtnInterface
        '
        Me.BtnInterface.BackColor = System.Drawing.Color.DodgerBlue
        Me.BtnInterface.Location = New System.Drawing.Point(207, 20)
        Me.BtnInterface.Name = "BtnInterface"
        Me.BtnInterface.Size = New System.Drawing.Size(30, 20)
        Me.BtnInterface.TabIndex = 14
        Me.BtnInterface.Visible = False
        '
        'LblLocationValue
        '
        Me.LblLocationValue.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblLocationValue.Location = New System.Drawing.Point(3, 23)
        Me.LblLocationValue.Name = "LblLocationValue"
        Me.LblLocationValue.Size = New System.Drawing.Size(198, 15)
        Me.LblLocationValue.Tag = ""
        '
        'LblStatus
        '
        Me.LblStatus.BackColor = System.Drawing.Color.Silver
        Me.LblStatus.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblStatus.Location = New System.Drawing.Point(119, 5)
        Me.LblStatus.Name = "LblStatus"
        Me.LblStatus.Size = New System.Drawing.Size(116, 14)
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
        Me.TxtLpnCode.Location = New System.Drawing.Point(48, 2)
        Me.TxtLpnCode.Name = "TxtLpnCode"
        Me.TxtLpnCode.Size = New System.Drawing.Size(68, 19)
        Me.TxtLpnCode.TabIndex = 7
        '
        'LblPallet
        '
        Me.LblPallet.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblPallet.Location = New System.Drawing.Point(1, 5)
        Me.LblPallet.Name = "LblPallet"
        Me.LblPallet.Size = New System.Drawing.Size(44, 16)
        Me.LblPallet.Text = "PALLET"
        Me.LblPallet.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlButtons
        '
        Me.PnlButtons.Controls.Add(Me.BtnPutaway)
        Me.PnlButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlButtons.Location = New System.Drawing.Point(0, 246)
        Me.PnlButtons.Name = "PnlButtons"
        Me.PnlButtons.Size = New System.Drawing.Size(240, 22)
        '
        'BtnPutaway
        '
        Me.BtnPutaway.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnPutaway.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.BtnPutaway.Location = New System.Drawing.Point(0, 0)
        Me.BtnPutaway.Name = "BtnPutaway"
        Me.BtnPutaway.Size = New System.Drawing.Size(240, 22)
        Me.BtnPutaway.TabIndex = 3
        Me.BtnPutaway.Text = "PUTAWAY"
        '
        'PnlConfirm
        '
        Me.PnlConfirm.Controls.Add(Me.LblConfirmLocationDstValue)
        Me.PnlConfirm.Controls.Add(Me.BtnSelectLocation)
        Me.PnlConfirm.Controls.Add(Me.LblTaskDescription)
        Me.PnlConfirm.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlConfirm.Location = New System.Drawing.Point(0, 212)
        Me.PnlConfirm.Name = "PnlConfirm"
        Me.PnlConfirm.Size = New System.Drawing.Size(240, 34)
        '
        'LblConfirmLocationDstValue
        '
        Me.LblConfirmLocationDstValue.BackColor = System.Drawing.Color.Transparent
        Me.LblConfirmLocationDstValue.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblConfirmLocationDstValue.ForeColor = System.Drawing.Color.Red
        Me.LblConfirmLocationDstValue.Location = New System.Drawing.Point(5, 17)
        Me.LblConfirmLocationDstValue.Name = "LblConfirmLocationDstValue"
        Me.LblConfirmLocationDstValue.Size = New System.Drawing.Size(196, 17)
        '
        'BtnSelectLocation
        '
        Me.BtnSelectLocation.Location = New System.Drawing.Point(207, 3)
        Me.BtnSelectLocation.Name = "BtnSelectLocation"
        Me.BtnSelectLocation.Size = New System.Drawing.Size(30, 26)
        Me.BtnSelectLocation.TabIndex = 13
        Me.BtnSelectLocation.Text = "..."
        '
        'LblTaskDescription
        '
        Me.LblTaskDescription.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblTaskDescription.Location = New System.Drawing.Point(5, 2)
        Me.LblTaskDescription.Name = "LblTaskDescription"
        Me.LblTaskDescription.Size = New System.Drawing.Size(196, 13)
        '
        'PnlDetail
        '
        Me.PnlDetail.AutoScroll = True
        Me.PnlDetail.Controls.Add(Me.LpnInfoPnl)
        Me.PnlDetail.Controls.Add(Me.ItemInfoPnl)
        Me.PnlDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlDetail.Location = New System.Drawing.Point(0, 72)
        Me.PnlDetail.Name = "PnlDetail"
        Me.PnlDetail.Size = New System.Drawing.Size(240, 88)
        '
        'LpnInfoPnl
        '
        Me.LpnInfoPnl.Controls.Add(Me.LblLpnCode)
        Me.LpnInfoPnl.Controls.Add(Me.LblLpnDescription)
        Me.LpnInfoPnl.Controls.Add(Me.LpnInfoChildsBtn)
        Me.LpnInfoPnl.Controls.Add(Me.LpnInfoLineLbl)
        Me.LpnInfoPnl.Dock = System.Windows.Forms.DockStyle.Top
        Me.LpnInfoPnl.Location = New System.Drawing.Point(0, 32)
        Me.LpnInfoPnl.Name = "LpnInfoPnl"
        Me.LpnInfoPnl.Size = New System.Drawing.Size(240, 32)
        Me.LpnInfoPnl.Tag = New Date(2013, 8, 23, 12, 8, 2, 907)
        '
        'LblLpnCode
        '
        Me.LblLpnCode.Font = New System.Drawing.Font("Tahoma", 8.6!, System.Drawing.FontStyle.Bold)
        Me.LblLpnCode.ForeColor = System.Drawing.Color.DarkBlue
        Me.LblLpnCode.Location = New System.Drawing.Point(6, 1)
        Me.LblLpnCode.Name = "LblLpnCode"
        Me.LblLpnCode.Size = New System.Drawing.Size(90, 11)
        Me.LblLpnCode.Text = "Code"
        '
        'LblLpnDescription
        '
        Me.LblLpnDescription.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblLpnDescription.ForeColor = System.Drawing.Color.Black
        Me.LblLpnDescription.Location = New System.Drawing.Point(6, 16)
        Me.LblLpnDescription.Name = "LblLpnDescription"
        Me.LblLpnDescription.Size = New System.Drawing.Size(170, 14)
        Me.LblLpnDescription.Text = "Description"
        '
        'LpnInfoChildsBtn
        '
        Me.LpnInfoChildsBtn.BackColor = System.Drawing.Color.LightGray
        Me.LpnInfoChildsBtn.Location = New System.Drawing.Point(180, 4)
        Me.LpnInfoChildsBtn.Name = "LpnInfoChildsBtn"
        Me.LpnInfoChildsBtn.Size = New System.Drawing.Size(50, 22)
        Me.LpnInfoChildsBtn.TabIndex = 3
        Me.LpnInfoChildsBtn.Text = "[123]"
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
        Me.ItemInfoPnl.Controls.Add(Me.LblItemCode)
        Me.ItemInfoPnl.Controls.Add(Me.LblItemDescription)
        Me.ItemInfoPnl.Controls.Add(Me.LblItemQty)
        Me.ItemInfoPnl.Controls.Add(Me.LblItemUom)
        Me.ItemInfoPnl.Controls.Add(Me.ItemInfoLineLbl)
        Me.ItemInfoPnl.Dock = System.Windows.Forms.DockStyle.Top
        Me.ItemInfoPnl.Location = New System.Drawing.Point(0, 0)
        Me.ItemInfoPnl.Name = "ItemInfoPnl"
        Me.ItemInfoPnl.Size = New System.Drawing.Size(240, 32)
        Me.ItemInfoPnl.Tag = New Date(2013, 8, 23, 14, 7, 57, 68)
        '
        'LblItemCode
        '
        Me.LblItemCode.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblItemCode.ForeColor = System.Drawing.Color.DarkBlue
        Me.LblItemCode.Location = New System.Drawing.Point(8, 1)
        Me.LblItemCode.Name = "LblItemCode"
        Me.LblItemCode.Size = New System.Drawing.Size(92, 12)
        Me.LblItemCode.Text = "Code"
        '
        'LblItemDescription
        '
        Me.LblItemDescription.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblItemDescription.ForeColor = System.Drawing.Color.Black
        Me.LblItemDescription.Location = New System.Drawing.Point(8, 14)
        Me.LblItemDescription.Name = "LblItemDescription"
        Me.LblItemDescription.Size = New System.Drawing.Size(224, 15)
        Me.LblItemDescription.Text = "Description"
        '
        'LblItemQty
        '
        Me.LblItemQty.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblItemQty.ForeColor = System.Drawing.Color.Black
        Me.LblItemQty.Location = New System.Drawing.Point(112, 1)
        Me.LblItemQty.Name = "LblItemQty"
        Me.LblItemQty.Size = New System.Drawing.Size(50, 13)
        Me.LblItemQty.Text = "Qty"
        '
        'LblItemUom
        '
        Me.LblItemUom.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblItemUom.ForeColor = System.Drawing.Color.Black
        Me.LblItemUom.Location = New System.Drawing.Point(172, 1)
        Me.LblItemUom.Name = "LblItemUom"
        Me.LblItemUom.Size = New System.Drawing.Size(60, 12)
        Me.LblItemUom.Text = "Uom"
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
        'PnlNavigatorOver
        '
        Me.PnlNavigatorOver.Controls.Add(Me.PnlNavigator)
        Me.PnlNavigatorOver.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlNavigatorOver.Location = New System.Drawing.Point(0, 184)
        Me.PnlNavigatorOver.Name = "PnlNavigatorOver"
        Me.PnlNavigatorOver.Size = New System.Drawing.Size(240, 28)
        '
        'PnlNavigator
        '
        Me.PnlNavigator.Controls.Add(Me.LblLpnSelected)
        Me.PnlNavigator.Controls.Add(Me.LblRangeLpn)
        Me.PnlNavigator.Controls.Add(Me.Panel3)
        Me.PnlNavigator.Controls.Add(Me.BtnPreviousRangeLpn)
        Me.PnlNavigator.Controls.Add(Me.BtnNextRangeLpn)
        Me.PnlNavigator.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlNavigator.Location = New System.Drawing.Point(0, 0)
        Me.PnlNavigator.Name = "PnlNavigator"
        Me.PnlNavigator.Size = New System.Drawing.Size(240, 28)
        '
        'LblLpnSelected
        '
        Me.LblLpnSelected.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LblLpnSelected.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblLpnSelected.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LblLpnSelected.Location = New System.Drawing.Point(57, 15)
        Me.LblLpnSelected.Name = "LblLpnSelected"
        Me.LblLpnSelected.Size = New System.Drawing.Size(123, 13)
        Me.LblLpnSelected.TextAlign = System.Drawing.ContentAlignment.TopCenter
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
        Me.Panel3.Size = New System.Drawing.Size(57, 28)
        '
        'BtnMoreLpn
        '
        Me.BtnMoreLpn.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnMoreLpn.Location = New System.Drawing.Point(0, 0)
        Me.BtnMoreLpn.Name = "BtnMoreLpn"
        Me.BtnMoreLpn.Size = New System.Drawing.Size(27, 28)
        Me.BtnMoreLpn.TabIndex = 3
        Me.BtnMoreLpn.Text = " ^ "
        '
        'BtnRefreshLpn
        '
        Me.BtnRefreshLpn.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnRefreshLpn.Location = New System.Drawing.Point(27, 0)
        Me.BtnRefreshLpn.Name = "BtnRefreshLpn"
        Me.BtnRefreshLpn.Size = New System.Drawing.Size(30, 28)
        Me.BtnRefreshLpn.TabIndex = 0
        Me.BtnRefreshLpn.Text = "*"
        '
        'BtnPreviousRangeLpn
        '
        Me.BtnPreviousRangeLpn.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnPreviousRangeLpn.Enabled = False
        Me.BtnPreviousRangeLpn.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold)
        Me.BtnPreviousRangeLpn.Location = New System.Drawing.Point(180, 0)
        Me.BtnPreviousRangeLpn.Name = "BtnPreviousRangeLpn"
        Me.BtnPreviousRangeLpn.Size = New System.Drawing.Size(30, 28)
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
        Me.BtnNextRangeLpn.Size = New System.Drawing.Size(30, 28)
        Me.BtnNextRangeLpn.TabIndex = 24
        Me.BtnNextRangeLpn.Text = ">"
        '
        'PnlNavigatorSearch
        '
        Me.PnlNavigatorSearch.Controls.Add(Me.TxtListSku)
        Me.PnlNavigatorSearch.Controls.Add(Me.LblPickingListSearch)
        Me.PnlNavigatorSearch.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlNavigatorSearch.Location = New System.Drawing.Point(0, 160)
        Me.PnlNavigatorSearch.Name = "PnlNavigatorSearch"
        Me.PnlNavigatorSearch.Size = New System.Drawing.Size(240, 24)
        Me.PnlNavigatorSearch.Visible = False
        '
        'TxtListSku
        '
        Me.TxtListSku.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtListSku.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TxtListSku.Location = New System.Drawing.Point(76, 0)
        Me.TxtListSku.Name = "TxtListSku"
        Me.TxtListSku.Size = New System.Drawing.Size(164, 19)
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
        'PutawayTaskFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.PnlDetail)
        Me.Controls.Add(Me.PnlNavigatorSearch)
        Me.Controls.Add(Me.PnlNavigatorOver)
        Me.Controls.Add(Me.PnlConfirm)
        Me.Controls.Add(Me.PnlButtons)
        Me.Controls.Add(Me.PnlLpn)
        Me.Controls.Add(Me.PanelSuperior)
        Me.Menu = Me.mainMenu1
        Me.Name = "PutawayTaskFrm"
        Me.Text = "AppName"
        Me.PanelSuperior.ResumeLayout(False)
        Me.PnlLpn.ResumeLayout(False)
        Me.PnlButtons.ResumeLayout(False)
        Me.PnlConfirm.ResumeLayout(False)
        Me.PnlDetail.ResumeLayout(False)
        Me.LpnInfoPnl.ResumeLayout(False)
        Me.ItemInfoPnl.ResumeLayout(False)
        Me.PnlNavigatorOver.ResumeLayout(False)
        Me.PnlNavigator.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.PnlNavigatorSearch.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelSuperior As System.Windows.Forms.Panel
    Friend WithEvents MIBackForm As System.Windows.Forms.MenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents LblCurrentUser As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PnlLpn As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtLpnCode As System.Windows.Forms.TextBox
    Friend WithEvents LblPallet As System.Windows.Forms.Label
    Friend WithEvents PnlButtons As System.Windows.Forms.Panel
    Friend WithEvents BtnPutaway As System.Windows.Forms.Button
    Friend WithEvents LblTaskDescription As System.Windows.Forms.Label
    Friend WithEvents PnlDetail As System.Windows.Forms.Panel
    Friend WithEvents LblConfirmLocationDstValue As System.Windows.Forms.Label
    Friend WithEvents PnlConfirm As System.Windows.Forms.Panel
    Friend WithEvents BtnSelectLocation As System.Windows.Forms.Button
    Friend WithEvents ItemInfoPnl As System.Windows.Forms.Panel
    Friend WithEvents LblItemCode As System.Windows.Forms.Label
    Friend WithEvents LblItemDescription As System.Windows.Forms.Label
    Friend WithEvents LblItemQty As System.Windows.Forms.Label
    Friend WithEvents LblItemUom As System.Windows.Forms.Label
    Friend WithEvents ItemInfoLineLbl As System.Windows.Forms.Label
    Friend WithEvents LpnInfoPnl As System.Windows.Forms.Panel
    Friend WithEvents LblLpnCode As System.Windows.Forms.Label
    Friend WithEvents LblLpnDescription As System.Windows.Forms.Label
    Friend WithEvents LpnInfoChildsBtn As System.Windows.Forms.Button
    Friend WithEvents LpnInfoLineLbl As System.Windows.Forms.Label
    Friend WithEvents PnlNavigatorOver As System.Windows.Forms.Panel
    Friend WithEvents PnlNavigatorSearch As System.Windows.Forms.Panel
    Friend WithEvents TxtListSku As System.Windows.Forms.TextBox
    Friend WithEvents LblPickingListSearch As System.Windows.Forms.Label
    Friend WithEvents PnlNavigator As System.Windows.Forms.Panel
    Friend WithEvents LblRangeLpn As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents BtnMoreLpn As System.Windows.Forms.Button
    Friend WithEvents BtnRefreshLpn As System.Windows.Forms.Button
    Friend WithEvents BtnPreviousRangeLpn As System.Windows.Forms.Button
    Friend WithEvents BtnNextRangeLpn As System.Windows.Forms.Button
    Friend WithEvents LblStatus As System.Windows.Forms.Label
    Friend WithEvents LblLocationValue As System.Windows.Forms.Label
    Friend WithEvents BtnInterface As System.Windows.Forms.Button
    Friend WithEvents LblLpnSelected As System.Windows.Forms.Label
    Friend WithEvents MitLocation As System.Windows.Forms.MenuItem
    Friend WithEvents MitSetTaskLocation As System.Windows.Forms.MenuItem
End Class
