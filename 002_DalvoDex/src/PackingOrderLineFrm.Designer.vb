<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PackingOrderLineFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PackingOrderLineFrm))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.MIBackForm = New System.Windows.Forms.MenuItem
        Me.PanelSuperior = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.LblTitle = New System.Windows.Forms.Label
        Me.LblCurrentUser = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.PnlButtons = New System.Windows.Forms.Panel
        Me.BtnCancel = New System.Windows.Forms.Button
        Me.BtnSaveChanges = New System.Windows.Forms.Button
        Me.PnlLocation = New System.Windows.Forms.Panel
        Me.LblLocationValue = New System.Windows.Forms.Label
        Me.PnlLpn = New System.Windows.Forms.Panel
        Me.LblStatus = New System.Windows.Forms.Label
        Me.BtnBackChild = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.TxtCode = New System.Windows.Forms.TextBox
        Me.LblChild = New System.Windows.Forms.Label
        Me.LblContainer = New System.Windows.Forms.Label
        Me.LblType = New System.Windows.Forms.Label
        Me.PanelDetail = New System.Windows.Forms.Panel
        Me.LpnInfoPnl = New System.Windows.Forms.Panel
        Me.LpnInfoCodeChkValue = New System.Windows.Forms.CheckBox
        Me.LpnInfoDescriptionLblValue = New System.Windows.Forms.Label
        Me.LpnInfoChildsBtn = New System.Windows.Forms.Button
        Me.LpnInfoLineLbl = New System.Windows.Forms.Label
        Me.ItemInfoPnl = New System.Windows.Forms.Panel
        Me.ItemInfoCodeChkValue = New System.Windows.Forms.CheckBox
        Me.ItemInfoDescriptionLblValue = New System.Windows.Forms.Label
        Me.ItemInfoQtyLbl = New System.Windows.Forms.Label
        Me.ItemInfoQtyLblValue = New System.Windows.Forms.Label
        Me.ItemInfoUomLblValue = New System.Windows.Forms.Label
        Me.ItemInfoLineLbl = New System.Windows.Forms.Label
        Me.PanelSuperior.SuspendLayout()
        Me.PnlButtons.SuspendLayout()
        Me.PnlLocation.SuspendLayout()
        Me.PnlLpn.SuspendLayout()
        Me.PanelDetail.SuspendLayout()
        Me.LpnInfoPnl.SuspendLayout()
        Me.ItemInfoPnl.SuspendLayout()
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
        'PnlButtons
        '
        Me.PnlButtons.Controls.Add(Me.BtnCancel)
        Me.PnlButtons.Controls.Add(Me.BtnSaveChanges)
        Me.PnlButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlButtons.Location = New System.Drawing.Point(0, 242)
        Me.PnlButtons.Name = "PnlButtons"
        Me.PnlButtons.Size = New System.Drawing.Size(240, 26)
        '
        'BtnCancel
        '
        Me.BtnCancel.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnCancel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.BtnCancel.Location = New System.Drawing.Point(72, 0)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(72, 26)
        Me.BtnCancel.TabIndex = 13
        Me.BtnCancel.Text = "CANCEL"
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
        'PnlLocation
        '
        Me.PnlLocation.Controls.Add(Me.LblLocationValue)
        Me.PnlLocation.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlLocation.Location = New System.Drawing.Point(0, 209)
        Me.PnlLocation.Name = "PnlLocation"
        Me.PnlLocation.Size = New System.Drawing.Size(240, 33)
        '
        'LblLocationValue
        '
        Me.LblLocationValue.Location = New System.Drawing.Point(0, 7)
        Me.LblLocationValue.Name = "LblLocationValue"
        Me.LblLocationValue.Size = New System.Drawing.Size(158, 20)
        '
        'PnlLpn
        '
        Me.PnlLpn.Controls.Add(Me.LblStatus)
        Me.PnlLpn.Controls.Add(Me.BtnBackChild)
        Me.PnlLpn.Controls.Add(Me.Label1)
        Me.PnlLpn.Controls.Add(Me.TxtCode)
        Me.PnlLpn.Controls.Add(Me.LblChild)
        Me.PnlLpn.Controls.Add(Me.LblContainer)
        Me.PnlLpn.Controls.Add(Me.LblType)
        Me.PnlLpn.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlLpn.Location = New System.Drawing.Point(0, 30)
        Me.PnlLpn.Name = "PnlLpn"
        Me.PnlLpn.Size = New System.Drawing.Size(240, 50)
        '
        'LblStatus
        '
        Me.LblStatus.BackColor = System.Drawing.Color.White
        Me.LblStatus.Location = New System.Drawing.Point(11, 26)
        Me.LblStatus.Name = "LblStatus"
        Me.LblStatus.Size = New System.Drawing.Size(169, 20)
        '
        'BtnBackChild
        '
        Me.BtnBackChild.Location = New System.Drawing.Point(183, 26)
        Me.BtnBackChild.Name = "BtnBackChild"
        Me.BtnBackChild.Size = New System.Drawing.Size(54, 20)
        Me.BtnBackChild.TabIndex = 3
        Me.BtnBackChild.Text = "LPN"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Black
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(0, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(240, 1)
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TxtCode
        '
        Me.TxtCode.Location = New System.Drawing.Point(74, 2)
        Me.TxtCode.Name = "TxtCode"
        Me.TxtCode.Size = New System.Drawing.Size(73, 21)
        Me.TxtCode.TabIndex = 7
        '
        'LblChild
        '
        Me.LblChild.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblChild.Location = New System.Drawing.Point(209, 4)
        Me.LblChild.Name = "LblChild"
        Me.LblChild.Size = New System.Drawing.Size(28, 20)
        Me.LblChild.Text = "(0)"
        Me.LblChild.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblContainer
        '
        Me.LblContainer.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblContainer.Location = New System.Drawing.Point(1, 5)
        Me.LblContainer.Name = "LblContainer"
        Me.LblContainer.Size = New System.Drawing.Size(72, 20)
        Me.LblContainer.Text = "LPN [PALLET]"
        Me.LblContainer.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblType
        '
        Me.LblType.Location = New System.Drawing.Point(153, 3)
        Me.LblType.Name = "LblType"
        Me.LblType.Size = New System.Drawing.Size(55, 20)
        '
        'PanelDetail
        '
        Me.PanelDetail.AutoScroll = True
        Me.PanelDetail.Controls.Add(Me.LpnInfoPnl)
        Me.PanelDetail.Controls.Add(Me.ItemInfoPnl)
        Me.PanelDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelDetail.Location = New System.Drawing.Point(0, 80)
        Me.PanelDetail.Name = "PanelDetail"
        Me.PanelDetail.Size = New System.Drawing.Size(240, 129)
        '
        'LpnInfoPnl
        '
        Me.LpnInfoPnl.Controls.Add(Me.LpnInfoCodeChkValue)
        Me.LpnInfoPnl.Controls.Add(Me.LpnInfoDescriptionLblValue)
        Me.LpnInfoPnl.Controls.Add(Me.LpnInfoChildsBtn)
        Me.LpnInfoPnl.Controls.Add(Me.LpnInfoLineLbl)
        Me.LpnInfoPnl.Dock = System.Windows.Forms.DockStyle.Top
        Me.LpnInfoPnl.Location = New System.Drawing.Point(0, 48)
        Me.LpnInfoPnl.Name = "LpnInfoPnl"
        Me.LpnInfoPnl.Size = New System.Drawing.Size(240, 36)
        Me.LpnInfoPnl.Tag = New Date(2013, 8, 23, 12, 8, 2, 907)
        '
        'LpnInfoCodeChkValue
        '
        Me.LpnInfoCodeChkValue.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LpnInfoCodeChkValue.ForeColor = System.Drawing.Color.DarkBlue
        Me.LpnInfoCodeChkValue.Location = New System.Drawing.Point(2, 3)
        Me.LpnInfoCodeChkValue.Name = "LpnInfoCodeChkValue"
        Me.LpnInfoCodeChkValue.Size = New System.Drawing.Size(100, 15)
        Me.LpnInfoCodeChkValue.TabIndex = 3
        Me.LpnInfoCodeChkValue.Text = "Code"
        '
        'LpnInfoDescriptionLblValue
        '
        Me.LpnInfoDescriptionLblValue.ForeColor = System.Drawing.Color.Black
        Me.LpnInfoDescriptionLblValue.Location = New System.Drawing.Point(6, 18)
        Me.LpnInfoDescriptionLblValue.Name = "LpnInfoDescriptionLblValue"
        Me.LpnInfoDescriptionLblValue.Size = New System.Drawing.Size(150, 14)
        Me.LpnInfoDescriptionLblValue.Text = "Description"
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
        'LpnInfoLineLbl
        '
        Me.LpnInfoLineLbl.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LpnInfoLineLbl.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LpnInfoLineLbl.ForeColor = System.Drawing.Color.DarkGray
        Me.LpnInfoLineLbl.Location = New System.Drawing.Point(0, 22)
        Me.LpnInfoLineLbl.Name = "LpnInfoLineLbl"
        Me.LpnInfoLineLbl.Size = New System.Drawing.Size(240, 14)
        Me.LpnInfoLineLbl.Text = "__________________________________"
        Me.LpnInfoLineLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ItemInfoPnl
        '
        Me.ItemInfoPnl.Controls.Add(Me.ItemInfoCodeChkValue)
        Me.ItemInfoPnl.Controls.Add(Me.ItemInfoDescriptionLblValue)
        Me.ItemInfoPnl.Controls.Add(Me.ItemInfoQtyLbl)
        Me.ItemInfoPnl.Controls.Add(Me.ItemInfoQtyLblValue)
        Me.ItemInfoPnl.Controls.Add(Me.ItemInfoUomLblValue)
        Me.ItemInfoPnl.Controls.Add(Me.ItemInfoLineLbl)
        Me.ItemInfoPnl.Dock = System.Windows.Forms.DockStyle.Top
        Me.ItemInfoPnl.Location = New System.Drawing.Point(0, 0)
        Me.ItemInfoPnl.Name = "ItemInfoPnl"
        Me.ItemInfoPnl.Size = New System.Drawing.Size(240, 48)
        Me.ItemInfoPnl.Tag = New Date(2013, 8, 23, 14, 7, 57, 68)
        '
        'ItemInfoCodeChkValue
        '
        Me.ItemInfoCodeChkValue.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.ItemInfoCodeChkValue.ForeColor = System.Drawing.Color.DarkBlue
        Me.ItemInfoCodeChkValue.Location = New System.Drawing.Point(2, 2)
        Me.ItemInfoCodeChkValue.Name = "ItemInfoCodeChkValue"
        Me.ItemInfoCodeChkValue.Size = New System.Drawing.Size(100, 15)
        Me.ItemInfoCodeChkValue.TabIndex = 2
        Me.ItemInfoCodeChkValue.Text = "Code"
        '
        'ItemInfoDescriptionLblValue
        '
        Me.ItemInfoDescriptionLblValue.ForeColor = System.Drawing.Color.Black
        Me.ItemInfoDescriptionLblValue.Location = New System.Drawing.Point(4, 17)
        Me.ItemInfoDescriptionLblValue.Name = "ItemInfoDescriptionLblValue"
        Me.ItemInfoDescriptionLblValue.Size = New System.Drawing.Size(215, 14)
        Me.ItemInfoDescriptionLblValue.Text = "Description"
        '
        'ItemInfoQtyLbl
        '
        Me.ItemInfoQtyLbl.ForeColor = System.Drawing.Color.Black
        Me.ItemInfoQtyLbl.Location = New System.Drawing.Point(4, 31)
        Me.ItemInfoQtyLbl.Name = "ItemInfoQtyLbl"
        Me.ItemInfoQtyLbl.Size = New System.Drawing.Size(55, 14)
        Me.ItemInfoQtyLbl.Text = "Cantidad"
        '
        'ItemInfoQtyLblValue
        '
        Me.ItemInfoQtyLblValue.ForeColor = System.Drawing.Color.Black
        Me.ItemInfoQtyLblValue.Location = New System.Drawing.Point(60, 31)
        Me.ItemInfoQtyLblValue.Name = "ItemInfoQtyLblValue"
        Me.ItemInfoQtyLblValue.Size = New System.Drawing.Size(70, 14)
        Me.ItemInfoQtyLblValue.Text = "Qty"
        '
        'ItemInfoUomLblValue
        '
        Me.ItemInfoUomLblValue.ForeColor = System.Drawing.Color.Black
        Me.ItemInfoUomLblValue.Location = New System.Drawing.Point(140, 31)
        Me.ItemInfoUomLblValue.Name = "ItemInfoUomLblValue"
        Me.ItemInfoUomLblValue.Size = New System.Drawing.Size(60, 14)
        Me.ItemInfoUomLblValue.Text = "Uom"
        '
        'ItemInfoLineLbl
        '
        Me.ItemInfoLineLbl.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ItemInfoLineLbl.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.ItemInfoLineLbl.ForeColor = System.Drawing.Color.DarkGray
        Me.ItemInfoLineLbl.Location = New System.Drawing.Point(0, 34)
        Me.ItemInfoLineLbl.Name = "ItemInfoLineLbl"
        Me.ItemInfoLineLbl.Size = New System.Drawing.Size(240, 14)
        Me.ItemInfoLineLbl.Text = "__________________________________"
        Me.ItemInfoLineLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PackingOrderLineFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelDetail)
        Me.Controls.Add(Me.PnlLpn)
        Me.Controls.Add(Me.PnlLocation)
        Me.Controls.Add(Me.PnlButtons)
        Me.Controls.Add(Me.PanelSuperior)
        Me.Menu = Me.mainMenu1
        Me.Name = "PackingOrderLineFrm"
        Me.Text = "AppName"
        Me.PanelSuperior.ResumeLayout(False)
        Me.PnlButtons.ResumeLayout(False)
        Me.PnlLocation.ResumeLayout(False)
        Me.PnlLpn.ResumeLayout(False)
        Me.PanelDetail.ResumeLayout(False)
        Me.LpnInfoPnl.ResumeLayout(False)
        Me.ItemInfoPnl.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelSuperior As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents LblCurrentUser As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PnlButtons As System.Windows.Forms.Panel
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents BtnSaveChanges As System.Windows.Forms.Button
    Friend WithEvents PnlLocation As System.Windows.Forms.Panel
    Friend WithEvents LblLocationValue As System.Windows.Forms.Label
    Friend WithEvents PnlLpn As System.Windows.Forms.Panel
    Friend WithEvents LblStatus As System.Windows.Forms.Label
    Friend WithEvents BtnBackChild As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtCode As System.Windows.Forms.TextBox
    Friend WithEvents LblChild As System.Windows.Forms.Label
    Friend WithEvents LblContainer As System.Windows.Forms.Label
    Friend WithEvents LblType As System.Windows.Forms.Label
    Friend WithEvents PanelDetail As System.Windows.Forms.Panel
    Friend WithEvents LpnInfoPnl As System.Windows.Forms.Panel
    Friend WithEvents LpnInfoDescriptionLblValue As System.Windows.Forms.Label
    Friend WithEvents LpnInfoChildsBtn As System.Windows.Forms.Button
    Friend WithEvents LpnInfoLineLbl As System.Windows.Forms.Label
    Friend WithEvents ItemInfoPnl As System.Windows.Forms.Panel
    Friend WithEvents ItemInfoDescriptionLblValue As System.Windows.Forms.Label
    Friend WithEvents ItemInfoQtyLbl As System.Windows.Forms.Label
    Friend WithEvents ItemInfoQtyLblValue As System.Windows.Forms.Label
    Friend WithEvents ItemInfoUomLblValue As System.Windows.Forms.Label
    Friend WithEvents ItemInfoLineLbl As System.Windows.Forms.Label
    Friend WithEvents MIBackForm As System.Windows.Forms.MenuItem
    Friend WithEvents ItemInfoCodeChkValue As System.Windows.Forms.CheckBox
    Friend WithEvents LpnInfoCodeChkValue As System.Windows.Forms.CheckBox

End Class
