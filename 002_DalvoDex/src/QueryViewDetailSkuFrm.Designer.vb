<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class QueryViewDetailSkuFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(QueryViewDetailSkuFrm))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuRefresh = New System.Windows.Forms.MenuItem
        Me.MainMenu2 = New System.Windows.Forms.MainMenu
        Me.MIBackForm = New System.Windows.Forms.MenuItem
        Me.PanelSuperior = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.LblTitle = New System.Windows.Forms.Label
        Me.LblCurrentUser = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.PnlContainer = New System.Windows.Forms.Panel
        Me.PnlSkuSelected = New System.Windows.Forms.Panel
        Me.LblSkuValue = New System.Windows.Forms.Label
        Me.LblSku = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.PnlLpnSelect = New System.Windows.Forms.Panel
        Me.LblLpnValue = New System.Windows.Forms.Label
        Me.LblLpnCode = New System.Windows.Forms.Label
        Me.PnlQty = New System.Windows.Forms.Panel
        Me.LblQuantityValue = New System.Windows.Forms.Label
        Me.LblQuantity = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.LblClassificationValue = New System.Windows.Forms.Label
        Me.LblClassification = New System.Windows.Forms.Label
        Me.PnlItemType = New System.Windows.Forms.Panel
        Me.LblItemTypeValue = New System.Windows.Forms.Label
        Me.LblItemType = New System.Windows.Forms.Label
        Me.PnlSku2 = New System.Windows.Forms.Panel
        Me.LblSku2Value = New System.Windows.Forms.Label
        Me.LblSku2 = New System.Windows.Forms.Label
        Me.PnlDescription = New System.Windows.Forms.Panel
        Me.TxtDescriptionValue = New System.Windows.Forms.TextBox
        Me.LblDescription = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.LblTbItem = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.LblTbGeneral = New System.Windows.Forms.Label
        Me.PnlUom = New System.Windows.Forms.Panel
        Me.LblUomValue = New System.Windows.Forms.Label
        Me.LblUom = New System.Windows.Forms.Label
        Me.PnlPackaging = New System.Windows.Forms.Panel
        Me.LblPackagingValue = New System.Windows.Forms.Label
        Me.LblPackaging = New System.Windows.Forms.Label
        Me.PnlFactor = New System.Windows.Forms.Panel
        Me.LblFactorValur = New System.Windows.Forms.Label
        Me.LblFactor = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.LblTbInventory = New System.Windows.Forms.Label
        Me.PnlEan13 = New System.Windows.Forms.Panel
        Me.LblEan13Value = New System.Windows.Forms.Label
        Me.LblEan13 = New System.Windows.Forms.Label
        Me.PnlEan14 = New System.Windows.Forms.Panel
        Me.LblEan14Value = New System.Windows.Forms.Label
        Me.LblEan14 = New System.Windows.Forms.Label
        Me.PnlPrice = New System.Windows.Forms.Panel
        Me.LblPriceValue = New System.Windows.Forms.Label
        Me.LblPrice = New System.Windows.Forms.Label
        Me.PnlSerial = New System.Windows.Forms.Panel
        Me.LblSerialValue = New System.Windows.Forms.Label
        Me.LblSerial = New System.Windows.Forms.Label
        Me.PnlLot = New System.Windows.Forms.Panel
        Me.LblLotValue = New System.Windows.Forms.Label
        Me.LblLot = New System.Windows.Forms.Label
        Me.PnlExpiryDate = New System.Windows.Forms.Panel
        Me.LblExpiryDateValue = New System.Windows.Forms.Label
        Me.LblExpiryDate = New System.Windows.Forms.Label
        Me.PnlCreatedDate = New System.Windows.Forms.Panel
        Me.LblCreatedDateValue = New System.Windows.Forms.Label
        Me.LblCreatedDate = New System.Windows.Forms.Label
        Me.PnlWeight = New System.Windows.Forms.Panel
        Me.LblWeighingValue = New System.Windows.Forms.Label
        Me.LblWeihging = New System.Windows.Forms.Label
        Me.PnlSpecific = New System.Windows.Forms.Panel
        Me.LblSpecific = New System.Windows.Forms.Label
        Me.PnlField1 = New System.Windows.Forms.Panel
        Me.LblField1Value = New System.Windows.Forms.Label
        Me.LblField1 = New System.Windows.Forms.Label
        Me.PnlField2 = New System.Windows.Forms.Panel
        Me.LblField2Value = New System.Windows.Forms.Label
        Me.LblField2 = New System.Windows.Forms.Label
        Me.PnlField3 = New System.Windows.Forms.Panel
        Me.LblField3Value = New System.Windows.Forms.Label
        Me.LblField3 = New System.Windows.Forms.Label
        Me.PnlField4 = New System.Windows.Forms.Panel
        Me.LblField4Value = New System.Windows.Forms.Label
        Me.LblField4 = New System.Windows.Forms.Label
        Me.PnlField5 = New System.Windows.Forms.Panel
        Me.LblField5Value = New System.Windows.Forms.Label
        Me.LblField5 = New System.Windows.Forms.Label
        Me.PnlModifiedOn = New System.Windows.Forms.Panel
        Me.LblModifiedOnValue = New System.Windows.Forms.Label
        Me.LblModifiedOn = New System.Windows.Forms.Label
        Me.PnlCreatedOn = New System.Windows.Forms.Panel
        Me.LblCreatedOnValue = New System.Windows.Forms.Label
        Me.LblCreatedOn = New System.Windows.Forms.Label
        Me.PnlAudit = New System.Windows.Forms.Panel
        Me.LblAudit = New System.Windows.Forms.Label
        Me.PanelSuperior.SuspendLayout()
        Me.PnlContainer.SuspendLayout()
        Me.PnlSkuSelected.SuspendLayout()
        Me.PnlLpnSelect.SuspendLayout()
        Me.PnlQty.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.PnlItemType.SuspendLayout()
        Me.PnlSku2.SuspendLayout()
        Me.PnlDescription.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PnlUom.SuspendLayout()
        Me.PnlPackaging.SuspendLayout()
        Me.PnlFactor.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.PnlEan13.SuspendLayout()
        Me.PnlEan14.SuspendLayout()
        Me.PnlPrice.SuspendLayout()
        Me.PnlSerial.SuspendLayout()
        Me.PnlLot.SuspendLayout()
        Me.PnlExpiryDate.SuspendLayout()
        Me.PnlCreatedDate.SuspendLayout()
        Me.PnlWeight.SuspendLayout()
        Me.PnlSpecific.SuspendLayout()
        Me.PnlField1.SuspendLayout()
        Me.PnlField2.SuspendLayout()
        Me.PnlField3.SuspendLayout()
        Me.PnlField4.SuspendLayout()
        Me.PnlField5.SuspendLayout()
        Me.PnlModifiedOn.SuspendLayout()
        Me.PnlCreatedOn.SuspendLayout()
        Me.PnlAudit.SuspendLayout()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MenuItem1)
        Me.mainMenu1.MenuItems.Add(Me.MenuRefresh)
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "Atras"
        '
        'MenuRefresh
        '
        Me.MenuRefresh.Text = "Refresh"
        '
        'MainMenu2
        '
        Me.MainMenu2.MenuItems.Add(Me.MIBackForm)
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
        Me.PanelSuperior.Size = New System.Drawing.Size(227, 30)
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
        Me.LblCurrentUser.Location = New System.Drawing.Point(109, 1)
        Me.LblCurrentUser.Name = "LblCurrentUser"
        Me.LblCurrentUser.Size = New System.Drawing.Size(115, 12)
        Me.LblCurrentUser.Text = "User"
        Me.LblCurrentUser.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.Location = New System.Drawing.Point(0, 14)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(227, 16)
        Me.Label9.Text = "__________________________________"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'PnlContainer
        '
        Me.PnlContainer.Controls.Add(Me.PnlSkuSelected)
        Me.PnlContainer.Controls.Add(Me.Label4)
        Me.PnlContainer.Controls.Add(Me.PnlLpnSelect)
        Me.PnlContainer.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlContainer.Location = New System.Drawing.Point(0, 30)
        Me.PnlContainer.Name = "PnlContainer"
        Me.PnlContainer.Size = New System.Drawing.Size(227, 42)
        '
        'PnlSkuSelected
        '
        Me.PnlSkuSelected.Controls.Add(Me.LblSkuValue)
        Me.PnlSkuSelected.Controls.Add(Me.LblSku)
        Me.PnlSkuSelected.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlSkuSelected.Location = New System.Drawing.Point(0, 18)
        Me.PnlSkuSelected.Name = "PnlSkuSelected"
        Me.PnlSkuSelected.Size = New System.Drawing.Size(227, 18)
        '
        'LblSkuValue
        '
        Me.LblSkuValue.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblSkuValue.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.LblSkuValue.ForeColor = System.Drawing.SystemColors.MenuText
        Me.LblSkuValue.Location = New System.Drawing.Point(56, 0)
        Me.LblSkuValue.Name = "LblSkuValue"
        Me.LblSkuValue.Size = New System.Drawing.Size(171, 16)
        Me.LblSkuValue.Text = "3884648"
        '
        'LblSku
        '
        Me.LblSku.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblSku.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.LblSku.Location = New System.Drawing.Point(0, 0)
        Me.LblSku.Name = "LblSku"
        Me.LblSku.Size = New System.Drawing.Size(56, 18)
        Me.LblSku.Text = "SKU"
        Me.LblSku.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.Point(0, 26)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(227, 16)
        Me.Label4.Text = "__________________________________"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'PnlLpnSelect
        '
        Me.PnlLpnSelect.Controls.Add(Me.LblLpnValue)
        Me.PnlLpnSelect.Controls.Add(Me.LblLpnCode)
        Me.PnlLpnSelect.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlLpnSelect.Location = New System.Drawing.Point(0, 0)
        Me.PnlLpnSelect.Name = "PnlLpnSelect"
        Me.PnlLpnSelect.Size = New System.Drawing.Size(227, 18)
        '
        'LblLpnValue
        '
        Me.LblLpnValue.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblLpnValue.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.LblLpnValue.ForeColor = System.Drawing.SystemColors.MenuText
        Me.LblLpnValue.Location = New System.Drawing.Point(56, 0)
        Me.LblLpnValue.Name = "LblLpnValue"
        Me.LblLpnValue.Size = New System.Drawing.Size(171, 16)
        Me.LblLpnValue.Text = "PL110000"
        '
        'LblLpnCode
        '
        Me.LblLpnCode.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblLpnCode.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.LblLpnCode.Location = New System.Drawing.Point(0, 0)
        Me.LblLpnCode.Name = "LblLpnCode"
        Me.LblLpnCode.Size = New System.Drawing.Size(56, 18)
        Me.LblLpnCode.Text = "LPN"
        Me.LblLpnCode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlQty
        '
        Me.PnlQty.Controls.Add(Me.LblQuantityValue)
        Me.PnlQty.Controls.Add(Me.LblQuantity)
        Me.PnlQty.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlQty.Location = New System.Drawing.Point(0, 186)
        Me.PnlQty.Name = "PnlQty"
        Me.PnlQty.Size = New System.Drawing.Size(227, 18)
        '
        'LblQuantityValue
        '
        Me.LblQuantityValue.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblQuantityValue.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblQuantityValue.ForeColor = System.Drawing.SystemColors.Desktop
        Me.LblQuantityValue.Location = New System.Drawing.Point(80, 0)
        Me.LblQuantityValue.Name = "LblQuantityValue"
        Me.LblQuantityValue.Size = New System.Drawing.Size(147, 16)
        Me.LblQuantityValue.Text = "130.25"
        '
        'LblQuantity
        '
        Me.LblQuantity.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblQuantity.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblQuantity.Location = New System.Drawing.Point(0, 0)
        Me.LblQuantity.Name = "LblQuantity"
        Me.LblQuantity.Size = New System.Drawing.Size(80, 18)
        Me.LblQuantity.Text = "QUANTITY"
        Me.LblQuantity.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.LblClassificationValue)
        Me.Panel4.Controls.Add(Me.LblClassification)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 168)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(227, 18)
        '
        'LblClassificationValue
        '
        Me.LblClassificationValue.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblClassificationValue.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblClassificationValue.ForeColor = System.Drawing.SystemColors.Desktop
        Me.LblClassificationValue.Location = New System.Drawing.Point(80, 0)
        Me.LblClassificationValue.Name = "LblClassificationValue"
        Me.LblClassificationValue.Size = New System.Drawing.Size(147, 16)
        Me.LblClassificationValue.Text = "A"
        '
        'LblClassification
        '
        Me.LblClassification.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblClassification.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblClassification.Location = New System.Drawing.Point(0, 0)
        Me.LblClassification.Name = "LblClassification"
        Me.LblClassification.Size = New System.Drawing.Size(80, 18)
        Me.LblClassification.Text = "CLASSIFICATION"
        Me.LblClassification.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlItemType
        '
        Me.PnlItemType.Controls.Add(Me.LblItemTypeValue)
        Me.PnlItemType.Controls.Add(Me.LblItemType)
        Me.PnlItemType.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlItemType.Location = New System.Drawing.Point(0, 150)
        Me.PnlItemType.Name = "PnlItemType"
        Me.PnlItemType.Size = New System.Drawing.Size(227, 18)
        '
        'LblItemTypeValue
        '
        Me.LblItemTypeValue.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblItemTypeValue.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.LblItemTypeValue.ForeColor = System.Drawing.SystemColors.Desktop
        Me.LblItemTypeValue.Location = New System.Drawing.Point(80, 0)
        Me.LblItemTypeValue.Name = "LblItemTypeValue"
        Me.LblItemTypeValue.Size = New System.Drawing.Size(147, 16)
        Me.LblItemTypeValue.Text = "TAPETE"
        '
        'LblItemType
        '
        Me.LblItemType.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblItemType.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblItemType.Location = New System.Drawing.Point(0, 0)
        Me.LblItemType.Name = "LblItemType"
        Me.LblItemType.Size = New System.Drawing.Size(80, 18)
        Me.LblItemType.Text = "ITEM TYPE"
        Me.LblItemType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlSku2
        '
        Me.PnlSku2.Controls.Add(Me.LblSku2Value)
        Me.PnlSku2.Controls.Add(Me.LblSku2)
        Me.PnlSku2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlSku2.Location = New System.Drawing.Point(0, 132)
        Me.PnlSku2.Name = "PnlSku2"
        Me.PnlSku2.Size = New System.Drawing.Size(227, 18)
        '
        'LblSku2Value
        '
        Me.LblSku2Value.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblSku2Value.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.LblSku2Value.ForeColor = System.Drawing.SystemColors.Desktop
        Me.LblSku2Value.Location = New System.Drawing.Point(80, 0)
        Me.LblSku2Value.Name = "LblSku2Value"
        Me.LblSku2Value.Size = New System.Drawing.Size(147, 16)
        Me.LblSku2Value.Text = "Sku2"
        '
        'LblSku2
        '
        Me.LblSku2.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblSku2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblSku2.Location = New System.Drawing.Point(0, 0)
        Me.LblSku2.Name = "LblSku2"
        Me.LblSku2.Size = New System.Drawing.Size(80, 18)
        Me.LblSku2.Text = "SKU2"
        Me.LblSku2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlDescription
        '
        Me.PnlDescription.Controls.Add(Me.TxtDescriptionValue)
        Me.PnlDescription.Controls.Add(Me.LblDescription)
        Me.PnlDescription.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlDescription.Location = New System.Drawing.Point(0, 92)
        Me.PnlDescription.Name = "PnlDescription"
        Me.PnlDescription.Size = New System.Drawing.Size(227, 40)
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
        Me.TxtDescriptionValue.Size = New System.Drawing.Size(147, 37)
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
        Me.LblDescription.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.Panel2.Controls.Add(Me.LblTbItem)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 72)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(227, 20)
        '
        'LblTbItem
        '
        Me.LblTbItem.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblTbItem.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblTbItem.ForeColor = System.Drawing.Color.White
        Me.LblTbItem.Location = New System.Drawing.Point(0, 0)
        Me.LblTbItem.Name = "LblTbItem"
        Me.LblTbItem.Size = New System.Drawing.Size(166, 20)
        Me.LblTbItem.Text = "Ítem"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.Panel1.Controls.Add(Me.LblTbGeneral)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 204)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(227, 20)
        '
        'LblTbGeneral
        '
        Me.LblTbGeneral.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblTbGeneral.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblTbGeneral.ForeColor = System.Drawing.Color.White
        Me.LblTbGeneral.Location = New System.Drawing.Point(0, 0)
        Me.LblTbGeneral.Name = "LblTbGeneral"
        Me.LblTbGeneral.Size = New System.Drawing.Size(166, 20)
        Me.LblTbGeneral.Text = "General"
        '
        'PnlUom
        '
        Me.PnlUom.Controls.Add(Me.LblUomValue)
        Me.PnlUom.Controls.Add(Me.LblUom)
        Me.PnlUom.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlUom.Location = New System.Drawing.Point(0, 224)
        Me.PnlUom.Name = "PnlUom"
        Me.PnlUom.Size = New System.Drawing.Size(227, 18)
        '
        'LblUomValue
        '
        Me.LblUomValue.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblUomValue.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblUomValue.ForeColor = System.Drawing.SystemColors.Desktop
        Me.LblUomValue.Location = New System.Drawing.Point(80, 0)
        Me.LblUomValue.Name = "LblUomValue"
        Me.LblUomValue.Size = New System.Drawing.Size(147, 16)
        Me.LblUomValue.Text = "UNIDAD"
        '
        'LblUom
        '
        Me.LblUom.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblUom.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblUom.Location = New System.Drawing.Point(0, 0)
        Me.LblUom.Name = "LblUom"
        Me.LblUom.Size = New System.Drawing.Size(80, 18)
        Me.LblUom.Text = "UOM"
        Me.LblUom.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlPackaging
        '
        Me.PnlPackaging.Controls.Add(Me.LblPackagingValue)
        Me.PnlPackaging.Controls.Add(Me.LblPackaging)
        Me.PnlPackaging.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlPackaging.Location = New System.Drawing.Point(0, 242)
        Me.PnlPackaging.Name = "PnlPackaging"
        Me.PnlPackaging.Size = New System.Drawing.Size(227, 18)
        '
        'LblPackagingValue
        '
        Me.LblPackagingValue.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblPackagingValue.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblPackagingValue.ForeColor = System.Drawing.SystemColors.Desktop
        Me.LblPackagingValue.Location = New System.Drawing.Point(80, 0)
        Me.LblPackagingValue.Name = "LblPackagingValue"
        Me.LblPackagingValue.Size = New System.Drawing.Size(147, 16)
        Me.LblPackagingValue.Text = "1"
        '
        'LblPackaging
        '
        Me.LblPackaging.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblPackaging.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblPackaging.Location = New System.Drawing.Point(0, 0)
        Me.LblPackaging.Name = "LblPackaging"
        Me.LblPackaging.Size = New System.Drawing.Size(80, 18)
        Me.LblPackaging.Text = "PACKAGING"
        Me.LblPackaging.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlFactor
        '
        Me.PnlFactor.Controls.Add(Me.LblFactorValur)
        Me.PnlFactor.Controls.Add(Me.LblFactor)
        Me.PnlFactor.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlFactor.Location = New System.Drawing.Point(0, 260)
        Me.PnlFactor.Name = "PnlFactor"
        Me.PnlFactor.Size = New System.Drawing.Size(227, 30)
        '
        'LblFactorValur
        '
        Me.LblFactorValur.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblFactorValur.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblFactorValur.ForeColor = System.Drawing.SystemColors.Desktop
        Me.LblFactorValur.Location = New System.Drawing.Point(80, 0)
        Me.LblFactorValur.Name = "LblFactorValur"
        Me.LblFactorValur.Size = New System.Drawing.Size(147, 16)
        Me.LblFactorValur.Text = "1"
        '
        'LblFactor
        '
        Me.LblFactor.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblFactor.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblFactor.Location = New System.Drawing.Point(0, 0)
        Me.LblFactor.Name = "LblFactor"
        Me.LblFactor.Size = New System.Drawing.Size(80, 30)
        Me.LblFactor.Text = "FACTOR"
        Me.LblFactor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.Panel7.Controls.Add(Me.LblTbInventory)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(0, 290)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(227, 20)
        '
        'LblTbInventory
        '
        Me.LblTbInventory.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblTbInventory.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblTbInventory.ForeColor = System.Drawing.Color.White
        Me.LblTbInventory.Location = New System.Drawing.Point(0, 0)
        Me.LblTbInventory.Name = "LblTbInventory"
        Me.LblTbInventory.Size = New System.Drawing.Size(166, 20)
        Me.LblTbInventory.Text = "Inventory"
        '
        'PnlEan13
        '
        Me.PnlEan13.Controls.Add(Me.LblEan13Value)
        Me.PnlEan13.Controls.Add(Me.LblEan13)
        Me.PnlEan13.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlEan13.Location = New System.Drawing.Point(0, 310)
        Me.PnlEan13.Name = "PnlEan13"
        Me.PnlEan13.Size = New System.Drawing.Size(227, 18)
        '
        'LblEan13Value
        '
        Me.LblEan13Value.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblEan13Value.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblEan13Value.ForeColor = System.Drawing.SystemColors.Desktop
        Me.LblEan13Value.Location = New System.Drawing.Point(80, 0)
        Me.LblEan13Value.Name = "LblEan13Value"
        Me.LblEan13Value.Size = New System.Drawing.Size(147, 16)
        Me.LblEan13Value.Text = "1235874"
        '
        'LblEan13
        '
        Me.LblEan13.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblEan13.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblEan13.Location = New System.Drawing.Point(0, 0)
        Me.LblEan13.Name = "LblEan13"
        Me.LblEan13.Size = New System.Drawing.Size(80, 18)
        Me.LblEan13.Text = "EAN13"
        Me.LblEan13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlEan14
        '
        Me.PnlEan14.Controls.Add(Me.LblEan14Value)
        Me.PnlEan14.Controls.Add(Me.LblEan14)
        Me.PnlEan14.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlEan14.Location = New System.Drawing.Point(0, 328)
        Me.PnlEan14.Name = "PnlEan14"
        Me.PnlEan14.Size = New System.Drawing.Size(227, 18)
        '
        'LblEan14Value
        '
        Me.LblEan14Value.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblEan14Value.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblEan14Value.ForeColor = System.Drawing.SystemColors.Desktop
        Me.LblEan14Value.Location = New System.Drawing.Point(80, 0)
        Me.LblEan14Value.Name = "LblEan14Value"
        Me.LblEan14Value.Size = New System.Drawing.Size(147, 16)
        Me.LblEan14Value.Text = "1"
        '
        'LblEan14
        '
        Me.LblEan14.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblEan14.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblEan14.Location = New System.Drawing.Point(0, 0)
        Me.LblEan14.Name = "LblEan14"
        Me.LblEan14.Size = New System.Drawing.Size(80, 18)
        Me.LblEan14.Text = "EAN14"
        Me.LblEan14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlPrice
        '
        Me.PnlPrice.Controls.Add(Me.LblPriceValue)
        Me.PnlPrice.Controls.Add(Me.LblPrice)
        Me.PnlPrice.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlPrice.Location = New System.Drawing.Point(0, 346)
        Me.PnlPrice.Name = "PnlPrice"
        Me.PnlPrice.Size = New System.Drawing.Size(227, 18)
        '
        'LblPriceValue
        '
        Me.LblPriceValue.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblPriceValue.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblPriceValue.ForeColor = System.Drawing.SystemColors.Desktop
        Me.LblPriceValue.Location = New System.Drawing.Point(80, 0)
        Me.LblPriceValue.Name = "LblPriceValue"
        Me.LblPriceValue.Size = New System.Drawing.Size(147, 16)
        Me.LblPriceValue.Text = "8500"
        '
        'LblPrice
        '
        Me.LblPrice.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblPrice.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblPrice.Location = New System.Drawing.Point(0, 0)
        Me.LblPrice.Name = "LblPrice"
        Me.LblPrice.Size = New System.Drawing.Size(80, 18)
        Me.LblPrice.Text = "PRICE"
        Me.LblPrice.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlSerial
        '
        Me.PnlSerial.Controls.Add(Me.LblSerialValue)
        Me.PnlSerial.Controls.Add(Me.LblSerial)
        Me.PnlSerial.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlSerial.Location = New System.Drawing.Point(0, 364)
        Me.PnlSerial.Name = "PnlSerial"
        Me.PnlSerial.Size = New System.Drawing.Size(227, 18)
        '
        'LblSerialValue
        '
        Me.LblSerialValue.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblSerialValue.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblSerialValue.ForeColor = System.Drawing.SystemColors.Desktop
        Me.LblSerialValue.Location = New System.Drawing.Point(80, 0)
        Me.LblSerialValue.Name = "LblSerialValue"
        Me.LblSerialValue.Size = New System.Drawing.Size(147, 16)
        Me.LblSerialValue.Text = "LV-12584"
        '
        'LblSerial
        '
        Me.LblSerial.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblSerial.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblSerial.Location = New System.Drawing.Point(0, 0)
        Me.LblSerial.Name = "LblSerial"
        Me.LblSerial.Size = New System.Drawing.Size(80, 18)
        Me.LblSerial.Text = "SERIAL"
        Me.LblSerial.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlLot
        '
        Me.PnlLot.Controls.Add(Me.LblLotValue)
        Me.PnlLot.Controls.Add(Me.LblLot)
        Me.PnlLot.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlLot.Location = New System.Drawing.Point(0, 382)
        Me.PnlLot.Name = "PnlLot"
        Me.PnlLot.Size = New System.Drawing.Size(227, 18)
        '
        'LblLotValue
        '
        Me.LblLotValue.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblLotValue.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblLotValue.ForeColor = System.Drawing.SystemColors.Desktop
        Me.LblLotValue.Location = New System.Drawing.Point(80, 0)
        Me.LblLotValue.Name = "LblLotValue"
        Me.LblLotValue.Size = New System.Drawing.Size(147, 16)
        Me.LblLotValue.Text = "REC20"
        '
        'LblLot
        '
        Me.LblLot.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblLot.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblLot.Location = New System.Drawing.Point(0, 0)
        Me.LblLot.Name = "LblLot"
        Me.LblLot.Size = New System.Drawing.Size(80, 18)
        Me.LblLot.Text = "LOT"
        Me.LblLot.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlExpiryDate
        '
        Me.PnlExpiryDate.Controls.Add(Me.LblExpiryDateValue)
        Me.PnlExpiryDate.Controls.Add(Me.LblExpiryDate)
        Me.PnlExpiryDate.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlExpiryDate.Location = New System.Drawing.Point(0, 400)
        Me.PnlExpiryDate.Name = "PnlExpiryDate"
        Me.PnlExpiryDate.Size = New System.Drawing.Size(227, 30)
        '
        'LblExpiryDateValue
        '
        Me.LblExpiryDateValue.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblExpiryDateValue.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblExpiryDateValue.ForeColor = System.Drawing.SystemColors.Desktop
        Me.LblExpiryDateValue.Location = New System.Drawing.Point(80, 0)
        Me.LblExpiryDateValue.Name = "LblExpiryDateValue"
        Me.LblExpiryDateValue.Size = New System.Drawing.Size(147, 16)
        Me.LblExpiryDateValue.Text = "02/10/2015"
        '
        'LblExpiryDate
        '
        Me.LblExpiryDate.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblExpiryDate.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblExpiryDate.Location = New System.Drawing.Point(0, 0)
        Me.LblExpiryDate.Name = "LblExpiryDate"
        Me.LblExpiryDate.Size = New System.Drawing.Size(80, 30)
        Me.LblExpiryDate.Text = "EXPIRY DATE"
        Me.LblExpiryDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlCreatedDate
        '
        Me.PnlCreatedDate.Controls.Add(Me.LblCreatedDateValue)
        Me.PnlCreatedDate.Controls.Add(Me.LblCreatedDate)
        Me.PnlCreatedDate.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlCreatedDate.Location = New System.Drawing.Point(0, 430)
        Me.PnlCreatedDate.Name = "PnlCreatedDate"
        Me.PnlCreatedDate.Size = New System.Drawing.Size(227, 30)
        '
        'LblCreatedDateValue
        '
        Me.LblCreatedDateValue.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblCreatedDateValue.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblCreatedDateValue.ForeColor = System.Drawing.SystemColors.Desktop
        Me.LblCreatedDateValue.Location = New System.Drawing.Point(80, 0)
        Me.LblCreatedDateValue.Name = "LblCreatedDateValue"
        Me.LblCreatedDateValue.Size = New System.Drawing.Size(147, 16)
        Me.LblCreatedDateValue.Text = "14/042014"
        '
        'LblCreatedDate
        '
        Me.LblCreatedDate.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblCreatedDate.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblCreatedDate.Location = New System.Drawing.Point(0, 0)
        Me.LblCreatedDate.Name = "LblCreatedDate"
        Me.LblCreatedDate.Size = New System.Drawing.Size(80, 30)
        Me.LblCreatedDate.Text = "CREATED DATE"
        Me.LblCreatedDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlWeight
        '
        Me.PnlWeight.Controls.Add(Me.LblWeighingValue)
        Me.PnlWeight.Controls.Add(Me.LblWeihging)
        Me.PnlWeight.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlWeight.Location = New System.Drawing.Point(0, 460)
        Me.PnlWeight.Name = "PnlWeight"
        Me.PnlWeight.Size = New System.Drawing.Size(227, 18)
        '
        'LblWeighingValue
        '
        Me.LblWeighingValue.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblWeighingValue.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblWeighingValue.ForeColor = System.Drawing.SystemColors.Desktop
        Me.LblWeighingValue.Location = New System.Drawing.Point(80, 0)
        Me.LblWeighingValue.Name = "LblWeighingValue"
        Me.LblWeighingValue.Size = New System.Drawing.Size(147, 16)
        Me.LblWeighingValue.Text = "24"
        '
        'LblWeihging
        '
        Me.LblWeihging.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblWeihging.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblWeihging.Location = New System.Drawing.Point(0, 0)
        Me.LblWeihging.Name = "LblWeihging"
        Me.LblWeihging.Size = New System.Drawing.Size(80, 18)
        Me.LblWeihging.Text = "WEIGHING"
        Me.LblWeihging.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlSpecific
        '
        Me.PnlSpecific.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.PnlSpecific.Controls.Add(Me.LblSpecific)
        Me.PnlSpecific.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlSpecific.Location = New System.Drawing.Point(0, 478)
        Me.PnlSpecific.Name = "PnlSpecific"
        Me.PnlSpecific.Size = New System.Drawing.Size(227, 20)
        '
        'LblSpecific
        '
        Me.LblSpecific.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblSpecific.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblSpecific.ForeColor = System.Drawing.Color.White
        Me.LblSpecific.Location = New System.Drawing.Point(0, 0)
        Me.LblSpecific.Name = "LblSpecific"
        Me.LblSpecific.Size = New System.Drawing.Size(166, 20)
        Me.LblSpecific.Text = "Specific"
        '
        'PnlField1
        '
        Me.PnlField1.Controls.Add(Me.LblField1Value)
        Me.PnlField1.Controls.Add(Me.LblField1)
        Me.PnlField1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlField1.Location = New System.Drawing.Point(0, 498)
        Me.PnlField1.Name = "PnlField1"
        Me.PnlField1.Size = New System.Drawing.Size(227, 28)
        '
        'LblField1Value
        '
        Me.LblField1Value.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblField1Value.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblField1Value.ForeColor = System.Drawing.SystemColors.Desktop
        Me.LblField1Value.Location = New System.Drawing.Point(80, 0)
        Me.LblField1Value.Name = "LblField1Value"
        Me.LblField1Value.Size = New System.Drawing.Size(147, 16)
        '
        'LblField1
        '
        Me.LblField1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblField1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblField1.Location = New System.Drawing.Point(0, 0)
        Me.LblField1.Name = "LblField1"
        Me.LblField1.Size = New System.Drawing.Size(80, 28)
        Me.LblField1.Text = "FIELD1"
        Me.LblField1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlField2
        '
        Me.PnlField2.Controls.Add(Me.LblField2Value)
        Me.PnlField2.Controls.Add(Me.LblField2)
        Me.PnlField2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlField2.Location = New System.Drawing.Point(0, 526)
        Me.PnlField2.Name = "PnlField2"
        Me.PnlField2.Size = New System.Drawing.Size(227, 28)
        '
        'LblField2Value
        '
        Me.LblField2Value.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblField2Value.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblField2Value.ForeColor = System.Drawing.SystemColors.Desktop
        Me.LblField2Value.Location = New System.Drawing.Point(80, 0)
        Me.LblField2Value.Name = "LblField2Value"
        Me.LblField2Value.Size = New System.Drawing.Size(147, 16)
        '
        'LblField2
        '
        Me.LblField2.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblField2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblField2.Location = New System.Drawing.Point(0, 0)
        Me.LblField2.Name = "LblField2"
        Me.LblField2.Size = New System.Drawing.Size(80, 28)
        Me.LblField2.Text = "FIELD2"
        Me.LblField2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlField3
        '
        Me.PnlField3.Controls.Add(Me.LblField3Value)
        Me.PnlField3.Controls.Add(Me.LblField3)
        Me.PnlField3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlField3.Location = New System.Drawing.Point(0, 554)
        Me.PnlField3.Name = "PnlField3"
        Me.PnlField3.Size = New System.Drawing.Size(227, 28)
        '
        'LblField3Value
        '
        Me.LblField3Value.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblField3Value.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblField3Value.ForeColor = System.Drawing.SystemColors.Desktop
        Me.LblField3Value.Location = New System.Drawing.Point(80, 0)
        Me.LblField3Value.Name = "LblField3Value"
        Me.LblField3Value.Size = New System.Drawing.Size(147, 16)
        '
        'LblField3
        '
        Me.LblField3.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblField3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblField3.Location = New System.Drawing.Point(0, 0)
        Me.LblField3.Name = "LblField3"
        Me.LblField3.Size = New System.Drawing.Size(80, 28)
        Me.LblField3.Text = "FIELD3"
        Me.LblField3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlField4
        '
        Me.PnlField4.Controls.Add(Me.LblField4Value)
        Me.PnlField4.Controls.Add(Me.LblField4)
        Me.PnlField4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlField4.Location = New System.Drawing.Point(0, 582)
        Me.PnlField4.Name = "PnlField4"
        Me.PnlField4.Size = New System.Drawing.Size(227, 28)
        '
        'LblField4Value
        '
        Me.LblField4Value.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblField4Value.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblField4Value.ForeColor = System.Drawing.SystemColors.Desktop
        Me.LblField4Value.Location = New System.Drawing.Point(80, 0)
        Me.LblField4Value.Name = "LblField4Value"
        Me.LblField4Value.Size = New System.Drawing.Size(147, 16)
        '
        'LblField4
        '
        Me.LblField4.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblField4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblField4.Location = New System.Drawing.Point(0, 0)
        Me.LblField4.Name = "LblField4"
        Me.LblField4.Size = New System.Drawing.Size(80, 28)
        Me.LblField4.Text = "FIELD4"
        Me.LblField4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlField5
        '
        Me.PnlField5.Controls.Add(Me.LblField5Value)
        Me.PnlField5.Controls.Add(Me.LblField5)
        Me.PnlField5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlField5.Location = New System.Drawing.Point(0, 610)
        Me.PnlField5.Name = "PnlField5"
        Me.PnlField5.Size = New System.Drawing.Size(227, 28)
        '
        'LblField5Value
        '
        Me.LblField5Value.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblField5Value.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblField5Value.ForeColor = System.Drawing.SystemColors.Desktop
        Me.LblField5Value.Location = New System.Drawing.Point(80, 0)
        Me.LblField5Value.Name = "LblField5Value"
        Me.LblField5Value.Size = New System.Drawing.Size(147, 16)
        '
        'LblField5
        '
        Me.LblField5.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblField5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblField5.Location = New System.Drawing.Point(0, 0)
        Me.LblField5.Name = "LblField5"
        Me.LblField5.Size = New System.Drawing.Size(80, 28)
        Me.LblField5.Text = "FIELD5"
        Me.LblField5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlModifiedOn
        '
        Me.PnlModifiedOn.Controls.Add(Me.LblModifiedOnValue)
        Me.PnlModifiedOn.Controls.Add(Me.LblModifiedOn)
        Me.PnlModifiedOn.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlModifiedOn.Location = New System.Drawing.Point(0, 676)
        Me.PnlModifiedOn.Name = "PnlModifiedOn"
        Me.PnlModifiedOn.Size = New System.Drawing.Size(227, 18)
        '
        'LblModifiedOnValue
        '
        Me.LblModifiedOnValue.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblModifiedOnValue.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblModifiedOnValue.ForeColor = System.Drawing.SystemColors.Desktop
        Me.LblModifiedOnValue.Location = New System.Drawing.Point(80, 0)
        Me.LblModifiedOnValue.Name = "LblModifiedOnValue"
        Me.LblModifiedOnValue.Size = New System.Drawing.Size(147, 16)
        Me.LblModifiedOnValue.Text = "14/04/2014"
        '
        'LblModifiedOn
        '
        Me.LblModifiedOn.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblModifiedOn.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblModifiedOn.Location = New System.Drawing.Point(0, 0)
        Me.LblModifiedOn.Name = "LblModifiedOn"
        Me.LblModifiedOn.Size = New System.Drawing.Size(80, 18)
        Me.LblModifiedOn.Text = "MODIFIED ON"
        Me.LblModifiedOn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlCreatedOn
        '
        Me.PnlCreatedOn.Controls.Add(Me.LblCreatedOnValue)
        Me.PnlCreatedOn.Controls.Add(Me.LblCreatedOn)
        Me.PnlCreatedOn.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlCreatedOn.Location = New System.Drawing.Point(0, 658)
        Me.PnlCreatedOn.Name = "PnlCreatedOn"
        Me.PnlCreatedOn.Size = New System.Drawing.Size(227, 18)
        '
        'LblCreatedOnValue
        '
        Me.LblCreatedOnValue.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblCreatedOnValue.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblCreatedOnValue.ForeColor = System.Drawing.SystemColors.Desktop
        Me.LblCreatedOnValue.Location = New System.Drawing.Point(80, 0)
        Me.LblCreatedOnValue.Name = "LblCreatedOnValue"
        Me.LblCreatedOnValue.Size = New System.Drawing.Size(147, 16)
        Me.LblCreatedOnValue.Text = "14/04/2014"
        '
        'LblCreatedOn
        '
        Me.LblCreatedOn.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblCreatedOn.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblCreatedOn.Location = New System.Drawing.Point(0, 0)
        Me.LblCreatedOn.Name = "LblCreatedOn"
        Me.LblCreatedOn.Size = New System.Drawing.Size(80, 18)
        Me.LblCreatedOn.Text = "CREATED ON"
        Me.LblCreatedOn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlAudit
        '
        Me.PnlAudit.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.PnlAudit.Controls.Add(Me.LblAudit)
        Me.PnlAudit.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlAudit.Location = New System.Drawing.Point(0, 638)
        Me.PnlAudit.Name = "PnlAudit"
        Me.PnlAudit.Size = New System.Drawing.Size(227, 20)
        '
        'LblAudit
        '
        Me.LblAudit.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblAudit.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblAudit.ForeColor = System.Drawing.Color.White
        Me.LblAudit.Location = New System.Drawing.Point(0, 0)
        Me.LblAudit.Name = "LblAudit"
        Me.LblAudit.Size = New System.Drawing.Size(166, 20)
        Me.LblAudit.Text = "Audit"
        '
        'QueryViewDetailSkuFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.PnlModifiedOn)
        Me.Controls.Add(Me.PnlCreatedOn)
        Me.Controls.Add(Me.PnlAudit)
        Me.Controls.Add(Me.PnlField5)
        Me.Controls.Add(Me.PnlField4)
        Me.Controls.Add(Me.PnlField3)
        Me.Controls.Add(Me.PnlField2)
        Me.Controls.Add(Me.PnlField1)
        Me.Controls.Add(Me.PnlSpecific)
        Me.Controls.Add(Me.PnlWeight)
        Me.Controls.Add(Me.PnlCreatedDate)
        Me.Controls.Add(Me.PnlExpiryDate)
        Me.Controls.Add(Me.PnlLot)
        Me.Controls.Add(Me.PnlSerial)
        Me.Controls.Add(Me.PnlPrice)
        Me.Controls.Add(Me.PnlEan14)
        Me.Controls.Add(Me.PnlEan13)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.PnlFactor)
        Me.Controls.Add(Me.PnlPackaging)
        Me.Controls.Add(Me.PnlUom)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PnlQty)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.PnlItemType)
        Me.Controls.Add(Me.PnlSku2)
        Me.Controls.Add(Me.PnlDescription)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.PnlContainer)
        Me.Controls.Add(Me.PanelSuperior)
        Me.Menu = Me.mainMenu1
        Me.Name = "QueryViewDetailSkuFrm"
        Me.Text = "QueryViewDetailSkuFrm"
        Me.PanelSuperior.ResumeLayout(False)
        Me.PnlContainer.ResumeLayout(False)
        Me.PnlSkuSelected.ResumeLayout(False)
        Me.PnlLpnSelect.ResumeLayout(False)
        Me.PnlQty.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.PnlItemType.ResumeLayout(False)
        Me.PnlSku2.ResumeLayout(False)
        Me.PnlDescription.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.PnlUom.ResumeLayout(False)
        Me.PnlPackaging.ResumeLayout(False)
        Me.PnlFactor.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.PnlEan13.ResumeLayout(False)
        Me.PnlEan14.ResumeLayout(False)
        Me.PnlPrice.ResumeLayout(False)
        Me.PnlSerial.ResumeLayout(False)
        Me.PnlLot.ResumeLayout(False)
        Me.PnlExpiryDate.ResumeLayout(False)
        Me.PnlCreatedDate.ResumeLayout(False)
        Me.PnlWeight.ResumeLayout(False)
        Me.PnlSpecific.ResumeLayout(False)
        Me.PnlField1.ResumeLayout(False)
        Me.PnlField2.ResumeLayout(False)
        Me.PnlField3.ResumeLayout(False)
        Me.PnlField4.ResumeLayout(False)
        Me.PnlField5.ResumeLayout(False)
        Me.PnlModifiedOn.ResumeLayout(False)
        Me.PnlCreatedOn.ResumeLayout(False)
        Me.PnlAudit.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents MainMenu2 As System.Windows.Forms.MainMenu
    Friend WithEvents MIBackForm As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents PanelSuperior As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents LblCurrentUser As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PnlContainer As System.Windows.Forms.Panel
    Friend WithEvents LblLpnValue As System.Windows.Forms.Label
    Friend WithEvents LblLpnCode As System.Windows.Forms.Label
    Friend WithEvents PnlLpnSelect As System.Windows.Forms.Panel
    Friend WithEvents LblSkuValue As System.Windows.Forms.Label
    Friend WithEvents LblSku As System.Windows.Forms.Label
    Friend WithEvents PnlSkuSelected As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LblTbItem As System.Windows.Forms.Label
    Friend WithEvents PnlDescription As System.Windows.Forms.Panel
    Friend WithEvents LblDescription As System.Windows.Forms.Label
    Friend WithEvents PnlItemType As System.Windows.Forms.Panel
    Friend WithEvents LblItemTypeValue As System.Windows.Forms.Label
    Friend WithEvents LblItemType As System.Windows.Forms.Label
    Friend WithEvents PnlSku2 As System.Windows.Forms.Panel
    Friend WithEvents LblSku2Value As System.Windows.Forms.Label
    Friend WithEvents LblSku2 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents LblClassificationValue As System.Windows.Forms.Label
    Friend WithEvents LblClassification As System.Windows.Forms.Label
    Friend WithEvents TxtDescriptionValue As System.Windows.Forms.TextBox
    Friend WithEvents PnlQty As System.Windows.Forms.Panel
    Friend WithEvents LblQuantityValue As System.Windows.Forms.Label
    Friend WithEvents LblQuantity As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LblTbGeneral As System.Windows.Forms.Label
    Friend WithEvents PnlUom As System.Windows.Forms.Panel
    Friend WithEvents LblUomValue As System.Windows.Forms.Label
    Friend WithEvents LblUom As System.Windows.Forms.Label
    Friend WithEvents PnlPackaging As System.Windows.Forms.Panel
    Friend WithEvents LblPackagingValue As System.Windows.Forms.Label
    Friend WithEvents LblPackaging As System.Windows.Forms.Label
    Friend WithEvents PnlFactor As System.Windows.Forms.Panel
    Friend WithEvents LblFactorValur As System.Windows.Forms.Label
    Friend WithEvents LblFactor As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents LblTbInventory As System.Windows.Forms.Label
    Friend WithEvents PnlWeight As System.Windows.Forms.Panel
    Friend WithEvents LblWeighingValue As System.Windows.Forms.Label
    Friend WithEvents LblWeihging As System.Windows.Forms.Label
    Friend WithEvents PnlCreatedDate As System.Windows.Forms.Panel
    Friend WithEvents LblCreatedDateValue As System.Windows.Forms.Label
    Friend WithEvents LblCreatedDate As System.Windows.Forms.Label
    Friend WithEvents PnlExpiryDate As System.Windows.Forms.Panel
    Friend WithEvents LblExpiryDateValue As System.Windows.Forms.Label
    Friend WithEvents LblExpiryDate As System.Windows.Forms.Label
    Friend WithEvents PnlLot As System.Windows.Forms.Panel
    Friend WithEvents LblLotValue As System.Windows.Forms.Label
    Friend WithEvents LblLot As System.Windows.Forms.Label
    Friend WithEvents PnlSerial As System.Windows.Forms.Panel
    Friend WithEvents LblSerialValue As System.Windows.Forms.Label
    Friend WithEvents LblSerial As System.Windows.Forms.Label
    Friend WithEvents PnlPrice As System.Windows.Forms.Panel
    Friend WithEvents LblPriceValue As System.Windows.Forms.Label
    Friend WithEvents LblPrice As System.Windows.Forms.Label
    Friend WithEvents PnlEan14 As System.Windows.Forms.Panel
    Friend WithEvents LblEan14Value As System.Windows.Forms.Label
    Friend WithEvents LblEan14 As System.Windows.Forms.Label
    Friend WithEvents PnlEan13 As System.Windows.Forms.Panel
    Friend WithEvents LblEan13Value As System.Windows.Forms.Label
    Friend WithEvents LblEan13 As System.Windows.Forms.Label
    Friend WithEvents PnlSpecific As System.Windows.Forms.Panel
    Friend WithEvents LblSpecific As System.Windows.Forms.Label
    Friend WithEvents PnlField5 As System.Windows.Forms.Panel
    Friend WithEvents LblField5Value As System.Windows.Forms.Label
    Friend WithEvents LblField5 As System.Windows.Forms.Label
    Friend WithEvents PnlField4 As System.Windows.Forms.Panel
    Friend WithEvents LblField4Value As System.Windows.Forms.Label
    Friend WithEvents LblField4 As System.Windows.Forms.Label
    Friend WithEvents PnlField3 As System.Windows.Forms.Panel
    Friend WithEvents LblField3Value As System.Windows.Forms.Label
    Friend WithEvents LblField3 As System.Windows.Forms.Label
    Friend WithEvents PnlField2 As System.Windows.Forms.Panel
    Friend WithEvents LblField2Value As System.Windows.Forms.Label
    Friend WithEvents LblField2 As System.Windows.Forms.Label
    Friend WithEvents PnlField1 As System.Windows.Forms.Panel
    Friend WithEvents LblField1Value As System.Windows.Forms.Label
    Friend WithEvents LblField1 As System.Windows.Forms.Label
    Friend WithEvents PnlModifiedOn As System.Windows.Forms.Panel
    Friend WithEvents LblModifiedOnValue As System.Windows.Forms.Label
    Friend WithEvents LblModifiedOn As System.Windows.Forms.Label
    Friend WithEvents PnlCreatedOn As System.Windows.Forms.Panel
    Friend WithEvents LblCreatedOnValue As System.Windows.Forms.Label
    Friend WithEvents LblCreatedOn As System.Windows.Forms.Label
    Friend WithEvents PnlAudit As System.Windows.Forms.Panel
    Friend WithEvents LblAudit As System.Windows.Forms.Label
    Friend WithEvents MenuRefresh As System.Windows.Forms.MenuItem
End Class
