<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InventoryTaskLineFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InventoryTaskLineFrm))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.MitBackForm = New System.Windows.Forms.MenuItem
        Me.PanelSuperior = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.LblTitle = New System.Windows.Forms.Label
        Me.LblCurrentUser = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.PnlContainer = New System.Windows.Forms.Panel
        Me.PnlSkuSelected = New System.Windows.Forms.Panel
        Me.BtnItemClear = New System.Windows.Forms.Button
        Me.TxtItemCode = New System.Windows.Forms.TextBox
        Me.LblSku = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.PnlLpnSelect = New System.Windows.Forms.Panel
        Me.BtnLpnClear = New System.Windows.Forms.Button
        Me.TxtLpnCode = New System.Windows.Forms.TextBox
        Me.LblLpnCode = New System.Windows.Forms.Label
        Me.PnlDetail = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.BtnSave = New System.Windows.Forms.Button
        Me.PnlQty = New System.Windows.Forms.Panel
        Me.BtnQtyClear = New System.Windows.Forms.Button
        Me.TxtQty = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.PnlDescription = New System.Windows.Forms.Panel
        Me.TxtDescriptionValue = New System.Windows.Forms.TextBox
        Me.LblDescription = New System.Windows.Forms.Label
        Me.PanelSuperior.SuspendLayout()
        Me.PnlContainer.SuspendLayout()
        Me.PnlSkuSelected.SuspendLayout()
        Me.PnlLpnSelect.SuspendLayout()
        Me.PnlDetail.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PnlQty.SuspendLayout()
        Me.PnlDescription.SuspendLayout()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MitBackForm)
        '
        'MitBackForm
        '
        Me.MitBackForm.Text = "Atras"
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
        'PnlContainer
        '
        Me.PnlContainer.Controls.Add(Me.PnlSkuSelected)
        Me.PnlContainer.Controls.Add(Me.Label4)
        Me.PnlContainer.Controls.Add(Me.PnlLpnSelect)
        Me.PnlContainer.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlContainer.Location = New System.Drawing.Point(0, 30)
        Me.PnlContainer.Name = "PnlContainer"
        Me.PnlContainer.Size = New System.Drawing.Size(240, 48)
        '
        'PnlSkuSelected
        '
        Me.PnlSkuSelected.Controls.Add(Me.BtnItemClear)
        Me.PnlSkuSelected.Controls.Add(Me.TxtItemCode)
        Me.PnlSkuSelected.Controls.Add(Me.LblSku)
        Me.PnlSkuSelected.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlSkuSelected.Location = New System.Drawing.Point(0, 21)
        Me.PnlSkuSelected.Name = "PnlSkuSelected"
        Me.PnlSkuSelected.Size = New System.Drawing.Size(240, 21)
        '
        'BtnItemClear
        '
        Me.BtnItemClear.BackColor = System.Drawing.Color.Transparent
        Me.BtnItemClear.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.BtnItemClear.Location = New System.Drawing.Point(181, 0)
        Me.BtnItemClear.Name = "BtnItemClear"
        Me.BtnItemClear.Size = New System.Drawing.Size(20, 20)
        Me.BtnItemClear.TabIndex = 4
        Me.BtnItemClear.Text = "x"
        '
        'TxtItemCode
        '
        Me.TxtItemCode.Dock = System.Windows.Forms.DockStyle.Left
        Me.TxtItemCode.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TxtItemCode.Location = New System.Drawing.Point(80, 0)
        Me.TxtItemCode.Name = "TxtItemCode"
        Me.TxtItemCode.Size = New System.Drawing.Size(100, 19)
        Me.TxtItemCode.TabIndex = 3
        '
        'LblSku
        '
        Me.LblSku.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblSku.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblSku.Location = New System.Drawing.Point(0, 0)
        Me.LblSku.Name = "LblSku"
        Me.LblSku.Size = New System.Drawing.Size(80, 21)
        Me.LblSku.Text = "SKU"
        Me.LblSku.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.Point(0, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(240, 16)
        Me.Label4.Text = "__________________________________"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PnlLpnSelect
        '
        Me.PnlLpnSelect.Controls.Add(Me.BtnLpnClear)
        Me.PnlLpnSelect.Controls.Add(Me.TxtLpnCode)
        Me.PnlLpnSelect.Controls.Add(Me.LblLpnCode)
        Me.PnlLpnSelect.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlLpnSelect.Location = New System.Drawing.Point(0, 0)
        Me.PnlLpnSelect.Name = "PnlLpnSelect"
        Me.PnlLpnSelect.Size = New System.Drawing.Size(240, 21)
        '
        'BtnLpnClear
        '
        Me.BtnLpnClear.BackColor = System.Drawing.Color.Transparent
        Me.BtnLpnClear.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.BtnLpnClear.Location = New System.Drawing.Point(181, 0)
        Me.BtnLpnClear.Name = "BtnLpnClear"
        Me.BtnLpnClear.Size = New System.Drawing.Size(20, 20)
        Me.BtnLpnClear.TabIndex = 3
        Me.BtnLpnClear.Text = "x"
        '
        'TxtLpnCode
        '
        Me.TxtLpnCode.Dock = System.Windows.Forms.DockStyle.Left
        Me.TxtLpnCode.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TxtLpnCode.Location = New System.Drawing.Point(80, 0)
        Me.TxtLpnCode.Name = "TxtLpnCode"
        Me.TxtLpnCode.Size = New System.Drawing.Size(100, 19)
        Me.TxtLpnCode.TabIndex = 2
        '
        'LblLpnCode
        '
        Me.LblLpnCode.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblLpnCode.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblLpnCode.Location = New System.Drawing.Point(0, 0)
        Me.LblLpnCode.Name = "LblLpnCode"
        Me.LblLpnCode.Size = New System.Drawing.Size(80, 21)
        Me.LblLpnCode.Text = "LPN"
        Me.LblLpnCode.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlDetail
        '
        Me.PnlDetail.Controls.Add(Me.Panel1)
        Me.PnlDetail.Controls.Add(Me.PnlQty)
        Me.PnlDetail.Controls.Add(Me.PnlDescription)
        Me.PnlDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlDetail.Location = New System.Drawing.Point(0, 78)
        Me.PnlDetail.Name = "PnlDetail"
        Me.PnlDetail.Size = New System.Drawing.Size(240, 190)
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnSave)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 60)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(240, 26)
        '
        'BtnSave
        '
        Me.BtnSave.Location = New System.Drawing.Point(80, 4)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(72, 20)
        Me.BtnSave.TabIndex = 0
        Me.BtnSave.Text = "Aceptar"
        '
        'PnlQty
        '
        Me.PnlQty.Controls.Add(Me.BtnQtyClear)
        Me.PnlQty.Controls.Add(Me.TxtQty)
        Me.PnlQty.Controls.Add(Me.Label2)
        Me.PnlQty.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlQty.Location = New System.Drawing.Point(0, 40)
        Me.PnlQty.Name = "PnlQty"
        Me.PnlQty.Size = New System.Drawing.Size(240, 20)
        '
        'BtnQtyClear
        '
        Me.BtnQtyClear.BackColor = System.Drawing.Color.Transparent
        Me.BtnQtyClear.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.BtnQtyClear.Location = New System.Drawing.Point(181, 0)
        Me.BtnQtyClear.Name = "BtnQtyClear"
        Me.BtnQtyClear.Size = New System.Drawing.Size(20, 20)
        Me.BtnQtyClear.TabIndex = 5
        Me.BtnQtyClear.Text = "x"
        '
        'TxtQty
        '
        Me.TxtQty.Dock = System.Windows.Forms.DockStyle.Left
        Me.TxtQty.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TxtQty.Location = New System.Drawing.Point(80, 0)
        Me.TxtQty.Name = "TxtQty"
        Me.TxtQty.Size = New System.Drawing.Size(100, 19)
        Me.TxtQty.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 20)
        Me.Label2.Text = "QTY"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlDescription
        '
        Me.PnlDescription.Controls.Add(Me.TxtDescriptionValue)
        Me.PnlDescription.Controls.Add(Me.LblDescription)
        Me.PnlDescription.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlDescription.Location = New System.Drawing.Point(0, 0)
        Me.PnlDescription.Name = "PnlDescription"
        Me.PnlDescription.Size = New System.Drawing.Size(240, 40)
        '
        'TxtDescriptionValue
        '
        Me.TxtDescriptionValue.Dock = System.Windows.Forms.DockStyle.Top
        Me.TxtDescriptionValue.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TxtDescriptionValue.ForeColor = System.Drawing.SystemColors.Desktop
        Me.TxtDescriptionValue.Location = New System.Drawing.Point(80, 0)
        Me.TxtDescriptionValue.Multiline = True
        Me.TxtDescriptionValue.Name = "TxtDescriptionValue"
        Me.TxtDescriptionValue.ReadOnly = True
        Me.TxtDescriptionValue.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtDescriptionValue.Size = New System.Drawing.Size(160, 37)
        Me.TxtDescriptionValue.TabIndex = 2
        '
        'LblDescription
        '
        Me.LblDescription.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblDescription.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblDescription.Location = New System.Drawing.Point(0, 0)
        Me.LblDescription.Name = "LblDescription"
        Me.LblDescription.Size = New System.Drawing.Size(80, 40)
        Me.LblDescription.Text = "DESCRIPTION"
        Me.LblDescription.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'InventoryTaskLineFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.PnlDetail)
        Me.Controls.Add(Me.PnlContainer)
        Me.Controls.Add(Me.PanelSuperior)
        Me.Menu = Me.mainMenu1
        Me.Name = "InventoryTaskLineFrm"
        Me.Text = "InventoryTaskLineFrm"
        Me.PanelSuperior.ResumeLayout(False)
        Me.PnlContainer.ResumeLayout(False)
        Me.PnlSkuSelected.ResumeLayout(False)
        Me.PnlLpnSelect.ResumeLayout(False)
        Me.PnlDetail.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.PnlQty.ResumeLayout(False)
        Me.PnlDescription.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelSuperior As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents LblCurrentUser As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents MitBackForm As System.Windows.Forms.MenuItem
    Friend WithEvents PnlContainer As System.Windows.Forms.Panel
    Friend WithEvents PnlSkuSelected As System.Windows.Forms.Panel
    Friend WithEvents LblSku As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PnlLpnSelect As System.Windows.Forms.Panel
    Friend WithEvents LblLpnCode As System.Windows.Forms.Label
    Friend WithEvents PnlDetail As System.Windows.Forms.Panel
    Friend WithEvents PnlDescription As System.Windows.Forms.Panel
    Friend WithEvents TxtDescriptionValue As System.Windows.Forms.TextBox
    Friend WithEvents LblDescription As System.Windows.Forms.Label
    Friend WithEvents PnlQty As System.Windows.Forms.Panel
    Friend WithEvents TxtQty As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtItemCode As System.Windows.Forms.TextBox
    Friend WithEvents TxtLpnCode As System.Windows.Forms.TextBox
    Friend WithEvents BtnLpnClear As System.Windows.Forms.Button
    Friend WithEvents BtnItemClear As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnQtyClear As System.Windows.Forms.Button
End Class
