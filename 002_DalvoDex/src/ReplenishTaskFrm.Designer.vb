<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReplenishTaskFrm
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.mainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MitBackForm = New System.Windows.Forms.MenuItem()
        Me.MitAceptar = New System.Windows.Forms.MenuItem()
        Me.PanelSuperior = New System.Windows.Forms.Panel()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.LblCurrentUser = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PnlContainer = New System.Windows.Forms.Panel()
        Me.PnlLpnSrc = New System.Windows.Forms.Panel()
        Me.TxtLpnSrcValue = New System.Windows.Forms.TextBox()
        Me.LblLpnSrc = New System.Windows.Forms.Label()
        Me.PnlLocationSrc = New System.Windows.Forms.Panel()
        Me.TxtLocationSrcValue = New System.Windows.Forms.TextBox()
        Me.LblLocationSrc = New System.Windows.Forms.Label()
        Me.PnlSku = New System.Windows.Forms.Panel()
        Me.TxtItemCodeValue = New System.Windows.Forms.TextBox()
        Me.LblSku = New System.Windows.Forms.Label()
        Me.PnlDescription = New System.Windows.Forms.Panel()
        Me.TxtDescriptionValue = New System.Windows.Forms.TextBox()
        Me.LblDescription = New System.Windows.Forms.Label()
        Me.PnlLote = New System.Windows.Forms.Panel()
        Me.TxtLote = New System.Windows.Forms.TextBox()
        Me.LblLote = New System.Windows.Forms.Label()
        Me.PnlLpnDst = New System.Windows.Forms.Panel()
        Me.TxtLpnDstValue = New System.Windows.Forms.TextBox()
        Me.LblLpnDst = New System.Windows.Forms.Label()
        Me.PnlLocationDst = New System.Windows.Forms.Panel()
        Me.TxtLocationDstValue = New System.Windows.Forms.TextBox()
        Me.LblLocationDst = New System.Windows.Forms.Label()
        Me.PnlQtyRequest = New System.Windows.Forms.Panel()
        Me.TxtQtyRequestValue = New System.Windows.Forms.TextBox()
        Me.LblQtyRequest = New System.Windows.Forms.Label()
        Me.PnlQty = New System.Windows.Forms.Panel()
        Me.LblUomValue = New System.Windows.Forms.Label()
        Me.BtnQtyClear = New System.Windows.Forms.Button()
        Me.TxtQtyValue = New System.Windows.Forms.TextBox()
        Me.LblQty = New System.Windows.Forms.Label()
        Me.PanelSuperior.SuspendLayout()
        Me.PnlContainer.SuspendLayout()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MitBackForm)
        Me.mainMenu1.MenuItems.Add(Me.MitAceptar)
        Me.MitBackForm.Text = "Atras"
        Me.MitAceptar.Text = "Aceptar"
        '
        'PanelSuperior
        '
        Me.PanelSuperior.BackColor = System.Drawing.Color.White
        Me.PanelSuperior.Controls.Add(Me.LblTitle)
        Me.PanelSuperior.Controls.Add(Me.LblCurrentUser)
        Me.PanelSuperior.Controls.Add(Me.Label9)
        Me.PanelSuperior.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSuperior.Name = "PanelSuperior"
        Me.PanelSuperior.Size = New System.Drawing.Size(240, 30)
        Me.LblTitle.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblTitle.ForeColor = System.Drawing.Color.RoyalBlue
        Me.LblTitle.Location = New System.Drawing.Point(1, 13)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(238, 12)
        Me.LblTitle.Text = "Title"
        Me.LblCurrentUser.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblCurrentUser.ForeColor = System.Drawing.Color.Gray
        Me.LblCurrentUser.Location = New System.Drawing.Point(122, 1)
        Me.LblCurrentUser.Name = "LblCurrentUser"
        Me.LblCurrentUser.Size = New System.Drawing.Size(115, 12)
        Me.LblCurrentUser.Text = "User"
        Me.LblCurrentUser.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(240, 16)
        Me.Label9.Text = "__________________________________"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PnlContainer (rows dock to the top in reverse order of addition)
        '
        Me.PnlContainer.Controls.Add(Me.PnlQty)
        Me.PnlContainer.Controls.Add(Me.PnlQtyRequest)
        Me.PnlContainer.Controls.Add(Me.PnlLocationDst)
        Me.PnlContainer.Controls.Add(Me.PnlLpnDst)
        Me.PnlContainer.Controls.Add(Me.PnlLote)
        Me.PnlContainer.Controls.Add(Me.PnlDescription)
        Me.PnlContainer.Controls.Add(Me.PnlSku)
        Me.PnlContainer.Controls.Add(Me.PnlLocationSrc)
        Me.PnlContainer.Controls.Add(Me.PnlLpnSrc)
        Me.PnlContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlContainer.Name = "PnlContainer"
        '
        'PnlLpnSrc
        '
        Me.PnlLpnSrc.Controls.Add(Me.TxtLpnSrcValue)
        Me.PnlLpnSrc.Controls.Add(Me.LblLpnSrc)
        Me.PnlLpnSrc.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlLpnSrc.Name = "PnlLpnSrc"
        Me.PnlLpnSrc.Size = New System.Drawing.Size(240, 21)
        Me.TxtLpnSrcValue.Dock = System.Windows.Forms.DockStyle.Left
        Me.TxtLpnSrcValue.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TxtLpnSrcValue.Name = "TxtLpnSrcValue"
        Me.TxtLpnSrcValue.ReadOnly = True
        Me.TxtLpnSrcValue.Size = New System.Drawing.Size(150, 19)
        Me.LblLpnSrc.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblLpnSrc.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.LblLpnSrc.Name = "LblLpnSrc"
        Me.LblLpnSrc.Size = New System.Drawing.Size(78, 21)
        Me.LblLpnSrc.Text = "LPN ORIGEN"
        Me.LblLpnSrc.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlLocationSrc
        '
        Me.PnlLocationSrc.Controls.Add(Me.TxtLocationSrcValue)
        Me.PnlLocationSrc.Controls.Add(Me.LblLocationSrc)
        Me.PnlLocationSrc.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlLocationSrc.Name = "PnlLocationSrc"
        Me.PnlLocationSrc.Size = New System.Drawing.Size(240, 21)
        Me.TxtLocationSrcValue.Dock = System.Windows.Forms.DockStyle.Left
        Me.TxtLocationSrcValue.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TxtLocationSrcValue.Name = "TxtLocationSrcValue"
        Me.TxtLocationSrcValue.ReadOnly = True
        Me.TxtLocationSrcValue.Size = New System.Drawing.Size(150, 19)
        Me.LblLocationSrc.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblLocationSrc.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.LblLocationSrc.Name = "LblLocationSrc"
        Me.LblLocationSrc.Size = New System.Drawing.Size(78, 21)
        Me.LblLocationSrc.Text = "UBIC. ORIGEN"
        Me.LblLocationSrc.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlSku
        '
        Me.PnlSku.Controls.Add(Me.TxtItemCodeValue)
        Me.PnlSku.Controls.Add(Me.LblSku)
        Me.PnlSku.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlSku.Name = "PnlSku"
        Me.PnlSku.Size = New System.Drawing.Size(240, 21)
        Me.TxtItemCodeValue.Dock = System.Windows.Forms.DockStyle.Left
        Me.TxtItemCodeValue.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TxtItemCodeValue.Name = "TxtItemCodeValue"
        Me.TxtItemCodeValue.ReadOnly = True
        Me.TxtItemCodeValue.Size = New System.Drawing.Size(150, 19)
        Me.LblSku.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblSku.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.LblSku.Name = "LblSku"
        Me.LblSku.Size = New System.Drawing.Size(78, 21)
        Me.LblSku.Text = "SKU"
        Me.LblSku.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlDescription
        '
        Me.PnlDescription.Controls.Add(Me.TxtDescriptionValue)
        Me.PnlDescription.Controls.Add(Me.LblDescription)
        Me.PnlDescription.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlDescription.Name = "PnlDescription"
        Me.PnlDescription.Size = New System.Drawing.Size(240, 21)
        Me.TxtDescriptionValue.Dock = System.Windows.Forms.DockStyle.Left
        Me.TxtDescriptionValue.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TxtDescriptionValue.Name = "TxtDescriptionValue"
        Me.TxtDescriptionValue.ReadOnly = True
        Me.TxtDescriptionValue.Size = New System.Drawing.Size(150, 19)
        Me.LblDescription.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblDescription.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.LblDescription.Name = "LblDescription"
        Me.LblDescription.Size = New System.Drawing.Size(78, 21)
        Me.LblDescription.Text = "DESCRIPCION"
        Me.LblDescription.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlLote
        '
        Me.PnlLote.Controls.Add(Me.TxtLote)
        Me.PnlLote.Controls.Add(Me.LblLote)
        Me.PnlLote.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlLote.Name = "PnlLote"
        Me.PnlLote.Size = New System.Drawing.Size(240, 21)
        Me.TxtLote.Dock = System.Windows.Forms.DockStyle.Left
        Me.TxtLote.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TxtLote.Name = "TxtLote"
        Me.TxtLote.ReadOnly = True
        Me.TxtLote.Size = New System.Drawing.Size(150, 19)
        Me.LblLote.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblLote.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.LblLote.Name = "LblLote"
        Me.LblLote.Size = New System.Drawing.Size(78, 21)
        Me.LblLote.Text = "LOTE"
        Me.LblLote.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlLpnDst
        '
        Me.PnlLpnDst.Controls.Add(Me.TxtLpnDstValue)
        Me.PnlLpnDst.Controls.Add(Me.LblLpnDst)
        Me.PnlLpnDst.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlLpnDst.Name = "PnlLpnDst"
        Me.PnlLpnDst.Size = New System.Drawing.Size(240, 21)
        Me.TxtLpnDstValue.Dock = System.Windows.Forms.DockStyle.Left
        Me.TxtLpnDstValue.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TxtLpnDstValue.Name = "TxtLpnDstValue"
        Me.TxtLpnDstValue.ReadOnly = True
        Me.TxtLpnDstValue.Size = New System.Drawing.Size(150, 19)
        Me.LblLpnDst.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblLpnDst.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.LblLpnDst.Name = "LblLpnDst"
        Me.LblLpnDst.Size = New System.Drawing.Size(78, 21)
        Me.LblLpnDst.Text = "LPN DESTINO"
        Me.LblLpnDst.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlLocationDst
        '
        Me.PnlLocationDst.Controls.Add(Me.TxtLocationDstValue)
        Me.PnlLocationDst.Controls.Add(Me.LblLocationDst)
        Me.PnlLocationDst.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlLocationDst.Name = "PnlLocationDst"
        Me.PnlLocationDst.Size = New System.Drawing.Size(240, 21)
        Me.TxtLocationDstValue.Dock = System.Windows.Forms.DockStyle.Left
        Me.TxtLocationDstValue.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TxtLocationDstValue.Name = "TxtLocationDstValue"
        Me.TxtLocationDstValue.ReadOnly = True
        Me.TxtLocationDstValue.Size = New System.Drawing.Size(150, 19)
        Me.LblLocationDst.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblLocationDst.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.LblLocationDst.Name = "LblLocationDst"
        Me.LblLocationDst.Size = New System.Drawing.Size(78, 21)
        Me.LblLocationDst.Text = "UBIC. DESTINO"
        Me.LblLocationDst.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlQtyRequest
        '
        Me.PnlQtyRequest.Controls.Add(Me.TxtQtyRequestValue)
        Me.PnlQtyRequest.Controls.Add(Me.LblQtyRequest)
        Me.PnlQtyRequest.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlQtyRequest.Name = "PnlQtyRequest"
        Me.PnlQtyRequest.Size = New System.Drawing.Size(240, 21)
        Me.TxtQtyRequestValue.Dock = System.Windows.Forms.DockStyle.Left
        Me.TxtQtyRequestValue.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TxtQtyRequestValue.Name = "TxtQtyRequestValue"
        Me.TxtQtyRequestValue.ReadOnly = True
        Me.TxtQtyRequestValue.Size = New System.Drawing.Size(150, 19)
        Me.LblQtyRequest.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblQtyRequest.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.LblQtyRequest.Name = "LblQtyRequest"
        Me.LblQtyRequest.Size = New System.Drawing.Size(78, 21)
        Me.LblQtyRequest.Text = "SOLICITADO"
        Me.LblQtyRequest.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlQty
        '
        Me.PnlQty.Controls.Add(Me.LblUomValue)
        Me.PnlQty.Controls.Add(Me.BtnQtyClear)
        Me.PnlQty.Controls.Add(Me.TxtQtyValue)
        Me.PnlQty.Controls.Add(Me.LblQty)
        Me.PnlQty.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlQty.Name = "PnlQty"
        Me.PnlQty.Size = New System.Drawing.Size(240, 22)
        Me.LblUomValue.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LblUomValue.Location = New System.Drawing.Point(154, 1)
        Me.LblUomValue.Name = "LblUomValue"
        Me.LblUomValue.Size = New System.Drawing.Size(81, 18)
        Me.BtnQtyClear.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.BtnQtyClear.Location = New System.Drawing.Point(133, 0)
        Me.BtnQtyClear.Name = "BtnQtyClear"
        Me.BtnQtyClear.Size = New System.Drawing.Size(20, 20)
        Me.BtnQtyClear.Text = "x"
        Me.TxtQtyValue.Dock = System.Windows.Forms.DockStyle.Left
        Me.TxtQtyValue.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TxtQtyValue.Name = "TxtQtyValue"
        Me.TxtQtyValue.Size = New System.Drawing.Size(54, 19)
        Me.TxtQtyValue.TabIndex = 1
        Me.LblQty.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblQty.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.LblQty.Name = "LblQty"
        Me.LblQty.Size = New System.Drawing.Size(78, 20)
        Me.LblQty.Text = "CANTIDAD"
        Me.LblQty.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReplenishTaskFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.PnlContainer)
        Me.Controls.Add(Me.PanelSuperior)
        Me.Menu = Me.mainMenu1
        Me.Name = "ReplenishTaskFrm"
        Me.Text = "ReplenishTaskFrm"
        Me.PanelSuperior.ResumeLayout(False)
        Me.PnlContainer.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MitBackForm As System.Windows.Forms.MenuItem
    Friend WithEvents MitAceptar As System.Windows.Forms.MenuItem
    Friend WithEvents PanelSuperior As System.Windows.Forms.Panel
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents LblCurrentUser As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PnlContainer As System.Windows.Forms.Panel
    Friend WithEvents PnlLpnSrc As System.Windows.Forms.Panel
    Friend WithEvents TxtLpnSrcValue As System.Windows.Forms.TextBox
    Friend WithEvents LblLpnSrc As System.Windows.Forms.Label
    Friend WithEvents PnlLocationSrc As System.Windows.Forms.Panel
    Friend WithEvents TxtLocationSrcValue As System.Windows.Forms.TextBox
    Friend WithEvents LblLocationSrc As System.Windows.Forms.Label
    Friend WithEvents PnlSku As System.Windows.Forms.Panel
    Friend WithEvents TxtItemCodeValue As System.Windows.Forms.TextBox
    Friend WithEvents LblSku As System.Windows.Forms.Label
    Friend WithEvents PnlDescription As System.Windows.Forms.Panel
    Friend WithEvents TxtDescriptionValue As System.Windows.Forms.TextBox
    Friend WithEvents LblDescription As System.Windows.Forms.Label
    Friend WithEvents PnlLote As System.Windows.Forms.Panel
    Friend WithEvents TxtLote As System.Windows.Forms.TextBox
    Friend WithEvents LblLote As System.Windows.Forms.Label
    Friend WithEvents PnlLpnDst As System.Windows.Forms.Panel
    Friend WithEvents TxtLpnDstValue As System.Windows.Forms.TextBox
    Friend WithEvents LblLpnDst As System.Windows.Forms.Label
    Friend WithEvents PnlLocationDst As System.Windows.Forms.Panel
    Friend WithEvents TxtLocationDstValue As System.Windows.Forms.TextBox
    Friend WithEvents LblLocationDst As System.Windows.Forms.Label
    Friend WithEvents PnlQtyRequest As System.Windows.Forms.Panel
    Friend WithEvents TxtQtyRequestValue As System.Windows.Forms.TextBox
    Friend WithEvents LblQtyRequest As System.Windows.Forms.Label
    Friend WithEvents PnlQty As System.Windows.Forms.Panel
    Friend WithEvents LblUomValue As System.Windows.Forms.Label
    Friend WithEvents BtnQtyClear As System.Windows.Forms.Button
    Friend WithEvents TxtQtyValue As System.Windows.Forms.TextBox
    Friend WithEvents LblQty As System.Windows.Forms.Label
End Class
