<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class QueryItemFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(QueryItemFrm))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.LblItemCode = New System.Windows.Forms.Label
        Me.LblTitle = New System.Windows.Forms.Label
        Me.LblItemDescription = New System.Windows.Forms.Label
        Me.PnlNavigatorOver = New System.Windows.Forms.Panel
        Me.PnlNavigator = New System.Windows.Forms.Panel
        Me.LblRangeLpn = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.BtnMoreLpn = New System.Windows.Forms.Button
        Me.BtnRefreshLpn = New System.Windows.Forms.Button
        Me.BtnPreviousRangeLpn = New System.Windows.Forms.Button
        Me.BtnNextRangeLpn = New System.Windows.Forms.Button
        Me.PnlNavigatorSearch = New System.Windows.Forms.Panel
        Me.TxtListSku = New System.Windows.Forms.TextBox
        Me.LblPickingListSearch = New System.Windows.Forms.Label
        Me.LblItemQty = New System.Windows.Forms.Label
        Me.ItemInfoPnl = New System.Windows.Forms.Panel
        Me.LblItemUom = New System.Windows.Forms.Label
        Me.ItemInfoLineLbl = New System.Windows.Forms.Label
        Me.LblLpnCode = New System.Windows.Forms.Label
        Me.LblLpnDescription = New System.Windows.Forms.Label
        Me.LpnInfoChildsBtn = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.LblStatus = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TxtLpn = New System.Windows.Forms.TextBox
        Me.LblCodigo = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PanelSuperior = New System.Windows.Forms.Panel
        Me.LblCurrentUser = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.MIBackForm = New System.Windows.Forms.MenuItem
        Me.MainMenu2 = New System.Windows.Forms.MainMenu
        Me.PnlDetail = New System.Windows.Forms.Panel
        Me.LpnInfoPnl = New System.Windows.Forms.Panel
        Me.LpnInfoLineLbl = New System.Windows.Forms.Label
        Me.PnlNavigatorOver.SuspendLayout()
        Me.PnlNavigator.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.PnlNavigatorSearch.SuspendLayout()
        Me.ItemInfoPnl.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PanelSuperior.SuspendLayout()
        Me.PnlDetail.SuspendLayout()
        Me.LpnInfoPnl.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblItemCode
        '
        Me.LblItemCode.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblItemCode.ForeColor = System.Drawing.Color.DarkBlue
        Me.LblItemCode.Location = New System.Drawing.Point(6, 1)
        Me.LblItemCode.Name = "LblItemCode"
        Me.LblItemCode.Size = New System.Drawing.Size(60, 12)
        Me.LblItemCode.Text = "Code"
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
        'LblItemDescription
        '
        Me.LblItemDescription.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblItemDescription.ForeColor = System.Drawing.Color.Black
        Me.LblItemDescription.Location = New System.Drawing.Point(4, 13)
        Me.LblItemDescription.Name = "LblItemDescription"
        Me.LblItemDescription.Size = New System.Drawing.Size(215, 14)
        Me.LblItemDescription.Text = "Description"
        '
        'PnlNavigatorOver
        '
        Me.PnlNavigatorOver.Controls.Add(Me.PnlNavigator)
        Me.PnlNavigatorOver.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlNavigatorOver.Location = New System.Drawing.Point(0, 244)
        Me.PnlNavigatorOver.Name = "PnlNavigatorOver"
        Me.PnlNavigatorOver.Size = New System.Drawing.Size(240, 24)
        '
        'PnlNavigator
        '
        Me.PnlNavigator.Controls.Add(Me.LblRangeLpn)
        Me.PnlNavigator.Controls.Add(Me.Panel3)
        Me.PnlNavigator.Controls.Add(Me.BtnPreviousRangeLpn)
        Me.PnlNavigator.Controls.Add(Me.BtnNextRangeLpn)
        Me.PnlNavigator.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlNavigator.Location = New System.Drawing.Point(0, 0)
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
        'PnlNavigatorSearch
        '
        Me.PnlNavigatorSearch.Controls.Add(Me.TxtListSku)
        Me.PnlNavigatorSearch.Controls.Add(Me.LblPickingListSearch)
        Me.PnlNavigatorSearch.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlNavigatorSearch.Location = New System.Drawing.Point(0, 220)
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
        'LblItemQty
        '
        Me.LblItemQty.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblItemQty.ForeColor = System.Drawing.Color.Black
        Me.LblItemQty.Location = New System.Drawing.Point(88, 1)
        Me.LblItemQty.Name = "LblItemQty"
        Me.LblItemQty.Size = New System.Drawing.Size(50, 13)
        Me.LblItemQty.Text = "Qty"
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
        'LblItemUom
        '
        Me.LblItemUom.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblItemUom.ForeColor = System.Drawing.Color.Black
        Me.LblItemUom.Location = New System.Drawing.Point(152, 1)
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
        Me.LblLpnDescription.Size = New System.Drawing.Size(150, 14)
        Me.LblLpnDescription.Text = "Description"
        '
        'LpnInfoChildsBtn
        '
        Me.LpnInfoChildsBtn.BackColor = System.Drawing.Color.LightGray
        Me.LpnInfoChildsBtn.Location = New System.Drawing.Point(180, 4)
        Me.LpnInfoChildsBtn.Name = "LpnInfoChildsBtn"
        Me.LpnInfoChildsBtn.Size = New System.Drawing.Size(50, 26)
        Me.LpnInfoChildsBtn.TabIndex = 3
        Me.LpnInfoChildsBtn.Text = "[123]"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.LblStatus)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.TxtLpn)
        Me.Panel1.Controls.Add(Me.LblCodigo)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 30)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(240, 24)
        '
        'LblStatus
        '
        Me.LblStatus.BackColor = System.Drawing.Color.White
        Me.LblStatus.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblStatus.Location = New System.Drawing.Point(113, 3)
        Me.LblStatus.Name = "LblStatus"
        Me.LblStatus.Size = New System.Drawing.Size(120, 14)
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Black
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(0, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(240, 1)
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TxtLpn
        '
        Me.TxtLpn.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TxtLpn.Location = New System.Drawing.Point(42, 2)
        Me.TxtLpn.MaxLength = 32
        Me.TxtLpn.Name = "TxtLpn"
        Me.TxtLpn.Size = New System.Drawing.Size(68, 19)
        Me.TxtLpn.TabIndex = 7
        '
        'LblCodigo
        '
        Me.LblCodigo.Location = New System.Drawing.Point(54, 5)
        Me.LblCodigo.Name = "LblCodigo"
        Me.LblCodigo.Size = New System.Drawing.Size(56, 20)
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label2.Location = New System.Drawing.Point(6, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(30, 16)
        Me.Label2.Text = "SKU"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(1, 1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(85, 15)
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
        'MIBackForm
        '
        Me.MIBackForm.Text = "Atras"
        '
        'MainMenu2
        '
        Me.MainMenu2.MenuItems.Add(Me.MIBackForm)
        '
        'PnlDetail
        '
        Me.PnlDetail.AutoScroll = True
        Me.PnlDetail.Controls.Add(Me.LpnInfoPnl)
        Me.PnlDetail.Controls.Add(Me.ItemInfoPnl)
        Me.PnlDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlDetail.Location = New System.Drawing.Point(0, 54)
        Me.PnlDetail.Name = "PnlDetail"
        Me.PnlDetail.Size = New System.Drawing.Size(240, 166)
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
        'QueryItemFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.PnlDetail)
        Me.Controls.Add(Me.PnlNavigatorSearch)
        Me.Controls.Add(Me.PnlNavigatorOver)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelSuperior)
        Me.Menu = Me.mainMenu1
        Me.Name = "QueryItemFrm"
        Me.Text = "QueryItemFrm"
        Me.PnlNavigatorOver.ResumeLayout(False)
        Me.PnlNavigator.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.PnlNavigatorSearch.ResumeLayout(False)
        Me.ItemInfoPnl.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.PanelSuperior.ResumeLayout(False)
        Me.PnlDetail.ResumeLayout(False)
        Me.LpnInfoPnl.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblItemCode As System.Windows.Forms.Label
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents LblItemDescription As System.Windows.Forms.Label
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
    Friend WithEvents LblItemQty As System.Windows.Forms.Label
    Friend WithEvents ItemInfoPnl As System.Windows.Forms.Panel
    Friend WithEvents LblItemUom As System.Windows.Forms.Label
    Friend WithEvents ItemInfoLineLbl As System.Windows.Forms.Label
    Friend WithEvents LblLpnCode As System.Windows.Forms.Label
    Friend WithEvents LblLpnDescription As System.Windows.Forms.Label
    Friend WithEvents LpnInfoChildsBtn As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LblStatus As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtLpn As System.Windows.Forms.TextBox
    Friend WithEvents LblCodigo As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelSuperior As System.Windows.Forms.Panel
    Friend WithEvents LblCurrentUser As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents MIBackForm As System.Windows.Forms.MenuItem
    Private WithEvents MainMenu2 As System.Windows.Forms.MainMenu
    Friend WithEvents PnlDetail As System.Windows.Forms.Panel
    Friend WithEvents LpnInfoPnl As System.Windows.Forms.Panel
    Friend WithEvents LpnInfoLineLbl As System.Windows.Forms.Label
End Class
