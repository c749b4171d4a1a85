Partial Class PalletOrderLineWcFrm
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.mainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MIBackForm = New System.Windows.Forms.MenuItem()
        Me.MitConfirmar = New System.Windows.Forms.MenuItem()
        Me.PanelSuperior = New System.Windows.Forms.Panel()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.LblCurrentUser = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ImageList1 = New System.Windows.Forms.ImageList()
        Me.LblTaskPercent = New System.Windows.Forms.Label()
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu()
        Me.MISelectLine = New System.Windows.Forms.MenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LblTaskQtyEa = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.PnlField5 = New System.Windows.Forms.Panel()
        Me.LblField5Value = New System.Windows.Forms.Label()
        Me.LblField5 = New System.Windows.Forms.Label()
        Me.PnlField4 = New System.Windows.Forms.Panel()
        Me.LblField4Value = New System.Windows.Forms.Label()
        Me.LblField4 = New System.Windows.Forms.Label()
        Me.PnlField3 = New System.Windows.Forms.Panel()
        Me.LblField3Value = New System.Windows.Forms.Label()
        Me.LblField3 = New System.Windows.Forms.Label()
        Me.PnlField2 = New System.Windows.Forms.Panel()
        Me.LblField2Value = New System.Windows.Forms.Label()
        Me.LblField2 = New System.Windows.Forms.Label()
        Me.PnlField1 = New System.Windows.Forms.Panel()
        Me.LblField1Value = New System.Windows.Forms.Label()
        Me.LblField1 = New System.Windows.Forms.Label()
        Me.PnlQtyRemaining = New System.Windows.Forms.Panel()
        Me.LblQtyRemainingValue = New System.Windows.Forms.Label()
        Me.LblQtyRemaining = New System.Windows.Forms.Label()
        Me.PnlQtyPicked = New System.Windows.Forms.Panel()
        Me.LblQtyPickedValue = New System.Windows.Forms.Label()
        Me.LblQtyPicked = New System.Windows.Forms.Label()
        Me.PnlQtyOrder = New System.Windows.Forms.Panel()
        Me.LblQtyOrderValue = New System.Windows.Forms.Label()
        Me.LblQtyOrder = New System.Windows.Forms.Label()
        Me.PnlWieght = New System.Windows.Forms.Panel()
        Me.LblWeightValue = New System.Windows.Forms.Label()
        Me.LblWeight = New System.Windows.Forms.Label()
        Me.PnlExpiryDate = New System.Windows.Forms.Panel()
        Me.LblExpiryDateValue = New System.Windows.Forms.Label()
        Me.LblExpiryDate = New System.Windows.Forms.Label()
        Me.PnlCreatedDate = New System.Windows.Forms.Panel()
        Me.LblCreatedDateValue = New System.Windows.Forms.Label()
        Me.LblCreatedDate = New System.Windows.Forms.Label()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.PnlDetail = New System.Windows.Forms.Panel()
        Me.PnlSerial = New System.Windows.Forms.Panel()
        Me.LblSerialValue = New System.Windows.Forms.Label()
        Me.LblSerial = New System.Windows.Forms.Label()
        Me.PnlLot = New System.Windows.Forms.Panel()
        Me.LblLotValue = New System.Windows.Forms.Label()
        Me.Lbllot = New System.Windows.Forms.Label()
        Me.PnlQtyPending = New System.Windows.Forms.Panel()
        Me.LblQtyPendigValue = New System.Windows.Forms.Label()
        Me.LblQtyPending = New System.Windows.Forms.Label()
        Me.PnlDescription = New System.Windows.Forms.Panel()
        Me.LblDescriptionValue = New System.Windows.Forms.TextBox()
        Me.LblDescription = New System.Windows.Forms.Label()
        Me.PnlSkuConfirm = New System.Windows.Forms.Panel()
        Me.txtSkuConfirm = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PnlCode = New System.Windows.Forms.Panel()
        Me.LblSkuValue = New System.Windows.Forms.Label()
        Me.LblSku = New System.Windows.Forms.Label()
        Me.PnlLocationConfirm = New System.Windows.Forms.Panel()
        Me.txtLocationConfirm = New DalvoDex.LocationInputControl()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PnlLocation = New System.Windows.Forms.Panel()
        Me.LblLocationValue = New System.Windows.Forms.Label()
        Me.LblLocation = New System.Windows.Forms.Label()
        Me.PnlLpnConfirm = New System.Windows.Forms.Panel()
        Me.txtLpnConfirm = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PnlLpn = New System.Windows.Forms.Panel()
        Me.LblLpnValue = New System.Windows.Forms.Label()
        Me.LblLpn = New System.Windows.Forms.Label()
        Me.PnlButtonsSku = New System.Windows.Forms.Panel()
        Me.PnlButtonNavigator = New System.Windows.Forms.Panel()
        Me.LblCurrentLineNav = New System.Windows.Forms.Label()
        Me.BtnNext = New System.Windows.Forms.Button()
        Me.BtnPrevious = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.PanelSuperior.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.PnlField5.SuspendLayout()
        Me.PnlField4.SuspendLayout()
        Me.PnlField3.SuspendLayout()
        Me.PnlField2.SuspendLayout()
        Me.PnlField1.SuspendLayout()
        Me.PnlQtyRemaining.SuspendLayout()
        Me.PnlQtyPicked.SuspendLayout()
        Me.PnlQtyOrder.SuspendLayout()
        Me.PnlWieght.SuspendLayout()
        Me.PnlExpiryDate.SuspendLayout()
        Me.PnlCreatedDate.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.PnlDetail.SuspendLayout()
        Me.PnlSerial.SuspendLayout()
        Me.PnlLot.SuspendLayout()
        Me.PnlQtyPending.SuspendLayout()
        Me.PnlDescription.SuspendLayout()
        Me.PnlSkuConfirm.SuspendLayout()
        Me.PnlCode.SuspendLayout()
        Me.PnlLocationConfirm.SuspendLayout()
        Me.PnlLocation.SuspendLayout()
        Me.PnlLpnConfirm.SuspendLayout()
        Me.PnlLpn.SuspendLayout()
        Me.PnlButtonsSku.SuspendLayout()
        Me.PnlButtonNavigator.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MIBackForm)
        Me.mainMenu1.MenuItems.Add(Me.MitConfirmar)
        '
        'MIBackForm
        '
        Me.MIBackForm.Text = "Atras"
        '
        'MitConfirmar
        '
        Me.MitConfirmar.Text = "Confirmar"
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
        Me.PanelSuperior.Size = New System.Drawing.Size(240, 17)
        '
        'LblTitle
        '
        Me.LblTitle.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblTitle.ForeColor = System.Drawing.Color.RoyalBlue
        Me.LblTitle.Location = New System.Drawing.Point(0, 2)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(157, 12)
        Me.LblTitle.Text = "Title"
        '
        'LblCurrentUser
        '
        Me.LblCurrentUser.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblCurrentUser.ForeColor = System.Drawing.Color.Gray
        Me.LblCurrentUser.Location = New System.Drawing.Point(163, 1)
        Me.LblCurrentUser.Name = "LblCurrentUser"
        Me.LblCurrentUser.Size = New System.Drawing.Size(74, 13)
        Me.LblCurrentUser.Text = "User"
        Me.LblCurrentUser.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label9
        '
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.Location = New System.Drawing.Point(0, 2)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(240, 15)
        Me.Label9.Text = "__________________________________"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ImageList1
        '
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        '
        'LblTaskPercent
        '
        Me.LblTaskPercent.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblTaskPercent.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LblTaskPercent.ForeColor = System.Drawing.Color.Blue
        Me.LblTaskPercent.Location = New System.Drawing.Point(163, 0)
        Me.LblTaskPercent.Name = "LblTaskPercent"
        Me.LblTaskPercent.Size = New System.Drawing.Size(77, 14)
        Me.LblTaskPercent.Text = "97.25%"
        Me.LblTaskPercent.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.Add(Me.MISelectLine)
        '
        'MISelectLine
        '
        Me.MISelectLine.Text = "Seleccionar"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel1.Controls.Add(Me.LblTaskQtyEa)
        Me.Panel1.Controls.Add(Me.LblTaskPercent)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 17)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(240, 14)
        '
        'LblTaskQtyEa
        '
        Me.LblTaskQtyEa.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblTaskQtyEa.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LblTaskQtyEa.Location = New System.Drawing.Point(0, 0)
        Me.LblTaskQtyEa.Name = "LblTaskQtyEa"
        Me.LblTaskQtyEa.Size = New System.Drawing.Size(131, 14)
        Me.LblTaskQtyEa.Text = "1117 / 1280"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.PnlField5)
        Me.TabPage3.Controls.Add(Me.PnlField4)
        Me.TabPage3.Controls.Add(Me.PnlField3)
        Me.TabPage3.Controls.Add(Me.PnlField2)
        Me.TabPage3.Controls.Add(Me.PnlField1)
        Me.TabPage3.Controls.Add(Me.PnlQtyRemaining)
        Me.TabPage3.Controls.Add(Me.PnlQtyPicked)
        Me.TabPage3.Controls.Add(Me.PnlQtyOrder)
        Me.TabPage3.Controls.Add(Me.PnlWieght)
        Me.TabPage3.Controls.Add(Me.PnlExpiryDate)
        Me.TabPage3.Controls.Add(Me.PnlCreatedDate)
        Me.TabPage3.Location = New System.Drawing.Point(0, 0)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(232, 211)
        Me.TabPage3.Text = "Detalle"
        '
        'PnlField5
        '
        Me.PnlField5.Controls.Add(Me.LblField5Value)
        Me.PnlField5.Controls.Add(Me.LblField5)
        Me.PnlField5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlField5.Location = New System.Drawing.Point(0, 196)
        Me.PnlField5.Name = "PnlField5"
        Me.PnlField5.Size = New System.Drawing.Size(232, 18)
        '
        'LblField5Value
        '
        Me.LblField5Value.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblField5Value.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblField5Value.Location = New System.Drawing.Point(86, 0)
        Me.LblField5Value.Name = "LblField5Value"
        Me.LblField5Value.Size = New System.Drawing.Size(146, 14)
        Me.LblField5Value.Text = "VF5"
        '
        'LblField5
        '
        Me.LblField5.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblField5.Location = New System.Drawing.Point(0, 0)
        Me.LblField5.Name = "LblField5"
        Me.LblField5.Size = New System.Drawing.Size(86, 18)
        Me.LblField5.Text = "FIELD5"
        Me.LblField5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlField4
        '
        Me.PnlField4.Controls.Add(Me.LblField4Value)
        Me.PnlField4.Controls.Add(Me.LblField4)
        Me.PnlField4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlField4.Location = New System.Drawing.Point(0, 178)
        Me.PnlField4.Name = "PnlField4"
        Me.PnlField4.Size = New System.Drawing.Size(232, 18)
        '
        'LblField4Value
        '
        Me.LblField4Value.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblField4Value.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblField4Value.Location = New System.Drawing.Point(86, 0)
        Me.LblField4Value.Name = "LblField4Value"
        Me.LblField4Value.Size = New System.Drawing.Size(146, 14)
        Me.LblField4Value.Text = "VF4"
        '
        'LblField4
        '
        Me.LblField4.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblField4.Location = New System.Drawing.Point(0, 0)
        Me.LblField4.Name = "LblField4"
        Me.LblField4.Size = New System.Drawing.Size(86, 18)
        Me.LblField4.Text = "FIELD4"
        Me.LblField4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlField3
        '
        Me.PnlField3.Controls.Add(Me.LblField3Value)
        Me.PnlField3.Controls.Add(Me.LblField3)
        Me.PnlField3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlField3.Location = New System.Drawing.Point(0, 160)
        Me.PnlField3.Name = "PnlField3"
        Me.PnlField3.Size = New System.Drawing.Size(232, 18)
        '
        'LblField3Value
        '
        Me.LblField3Value.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblField3Value.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblField3Value.Location = New System.Drawing.Point(86, 0)
        Me.LblField3Value.Name = "LblField3Value"
        Me.LblField3Value.Size = New System.Drawing.Size(146, 14)
        Me.LblField3Value.Text = "VF3"
        '
        'LblField3
        '
        Me.LblField3.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblField3.Location = New System.Drawing.Point(0, 0)
        Me.LblField3.Name = "LblField3"
        Me.LblField3.Size = New System.Drawing.Size(86, 18)
        Me.LblField3.Text = "FIELD3"
        Me.LblField3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlField2
        '
        Me.PnlField2.Controls.Add(Me.LblField2Value)
        Me.PnlField2.Controls.Add(Me.LblField2)
        Me.PnlField2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlField2.Location = New System.Drawing.Point(0, 142)
        Me.PnlField2.Name = "PnlField2"
        Me.PnlField2.Size = New System.Drawing.Size(232, 18)
        '
        'LblField2Value
        '
        Me.LblField2Value.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblField2Value.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblField2Value.Location = New System.Drawing.Point(86, 0)
        Me.LblField2Value.Name = "LblField2Value"
        Me.LblField2Value.Size = New System.Drawing.Size(146, 14)
        Me.LblField2Value.Text = "VF2"
        '
        'LblField2
        '
        Me.LblField2.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblField2.Location = New System.Drawing.Point(0, 0)
        Me.LblField2.Name = "LblField2"
        Me.LblField2.Size = New System.Drawing.Size(86, 18)
        Me.LblField2.Text = "FIELD2"
        Me.LblField2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlField1
        '
        Me.PnlField1.Controls.Add(Me.LblField1Value)
        Me.PnlField1.Controls.Add(Me.LblField1)
        Me.PnlField1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlField1.Location = New System.Drawing.Point(0, 124)
        Me.PnlField1.Name = "PnlField1"
        Me.PnlField1.Size = New System.Drawing.Size(232, 18)
        '
        'LblField1Value
        '
        Me.LblField1Value.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblField1Value.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblField1Value.Location = New System.Drawing.Point(86, 0)
        Me.LblField1Value.Name = "LblField1Value"
        Me.LblField1Value.Size = New System.Drawing.Size(146, 14)
        Me.LblField1Value.Text = "VF1"
        '
        'LblField1
        '
        Me.LblField1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblField1.Location = New System.Drawing.Point(0, 0)
        Me.LblField1.Name = "LblField1"
        Me.LblField1.Size = New System.Drawing.Size(86, 18)
        Me.LblField1.Text = "FIELD1"
        Me.LblField1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlQtyRemaining
        '
        Me.PnlQtyRemaining.Controls.Add(Me.LblQtyRemainingValue)
        Me.PnlQtyRemaining.Controls.Add(Me.LblQtyRemaining)
        Me.PnlQtyRemaining.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlQtyRemaining.Location = New System.Drawing.Point(0, 104)
        Me.PnlQtyRemaining.Name = "PnlQtyRemaining"
        Me.PnlQtyRemaining.Size = New System.Drawing.Size(232, 20)
        '
        'LblQtyRemainingValue
        '
        Me.LblQtyRemainingValue.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblQtyRemainingValue.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblQtyRemainingValue.Location = New System.Drawing.Point(86, 0)
        Me.LblQtyRemainingValue.Name = "LblQtyRemainingValue"
        Me.LblQtyRemainingValue.Size = New System.Drawing.Size(146, 14)
        Me.LblQtyRemainingValue.Text = "5 UND / 1 CJ"
        '
        'LblQtyRemaining
        '
        Me.LblQtyRemaining.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblQtyRemaining.Location = New System.Drawing.Point(0, 0)
        Me.LblQtyRemaining.Name = "LblQtyRemaining"
        Me.LblQtyRemaining.Size = New System.Drawing.Size(86, 20)
        Me.LblQtyRemaining.Text = "REMAINING"
        Me.LblQtyRemaining.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlQtyPicked
        '
        Me.PnlQtyPicked.Controls.Add(Me.LblQtyPickedValue)
        Me.PnlQtyPicked.Controls.Add(Me.LblQtyPicked)
        Me.PnlQtyPicked.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlQtyPicked.Location = New System.Drawing.Point(0, 86)
        Me.PnlQtyPicked.Name = "PnlQtyPicked"
        Me.PnlQtyPicked.Size = New System.Drawing.Size(232, 18)
        '
        'LblQtyPickedValue
        '
        Me.LblQtyPickedValue.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblQtyPickedValue.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblQtyPickedValue.Location = New System.Drawing.Point(86, 0)
        Me.LblQtyPickedValue.Name = "LblQtyPickedValue"
        Me.LblQtyPickedValue.Size = New System.Drawing.Size(146, 14)
        Me.LblQtyPickedValue.Text = "0"
        '
        'LblQtyPicked
        '
        Me.LblQtyPicked.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblQtyPicked.Location = New System.Drawing.Point(0, 0)
        Me.LblQtyPicked.Name = "LblQtyPicked"
        Me.LblQtyPicked.Size = New System.Drawing.Size(86, 18)
        Me.LblQtyPicked.Text = "QTY PICKED"
        Me.LblQtyPicked.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlQtyOrder
        '
        Me.PnlQtyOrder.Controls.Add(Me.LblQtyOrderValue)
        Me.PnlQtyOrder.Controls.Add(Me.LblQtyOrder)
        Me.PnlQtyOrder.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlQtyOrder.Location = New System.Drawing.Point(0, 70)
        Me.PnlQtyOrder.Name = "PnlQtyOrder"
        Me.PnlQtyOrder.Size = New System.Drawing.Size(232, 16)
        '
        'LblQtyOrderValue
        '
        Me.LblQtyOrderValue.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblQtyOrderValue.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblQtyOrderValue.Location = New System.Drawing.Point(86, 0)
        Me.LblQtyOrderValue.Name = "LblQtyOrderValue"
        Me.LblQtyOrderValue.Size = New System.Drawing.Size(146, 14)
        Me.LblQtyOrderValue.Text = "10 UND / 2 CJ"
        '
        'LblQtyOrder
        '
        Me.LblQtyOrder.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblQtyOrder.Location = New System.Drawing.Point(0, 0)
        Me.LblQtyOrder.Name = "LblQtyOrder"
        Me.LblQtyOrder.Size = New System.Drawing.Size(86, 16)
        Me.LblQtyOrder.Text = "QTY ORDER"
        Me.LblQtyOrder.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlWieght
        '
        Me.PnlWieght.Controls.Add(Me.LblWeightValue)
        Me.PnlWieght.Controls.Add(Me.LblWeight)
        Me.PnlWieght.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlWieght.Location = New System.Drawing.Point(0, 52)
        Me.PnlWieght.Name = "PnlWieght"
        Me.PnlWieght.Size = New System.Drawing.Size(232, 18)
        '
        'LblWeightValue
        '
        Me.LblWeightValue.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblWeightValue.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblWeightValue.Location = New System.Drawing.Point(86, 0)
        Me.LblWeightValue.Name = "LblWeightValue"
        Me.LblWeightValue.Size = New System.Drawing.Size(146, 14)
        Me.LblWeightValue.Text = "12.2"
        '
        'LblWeight
        '
        Me.LblWeight.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblWeight.Location = New System.Drawing.Point(0, 0)
        Me.LblWeight.Name = "LblWeight"
        Me.LblWeight.Size = New System.Drawing.Size(86, 18)
        Me.LblWeight.Text = "WEIGHT"
        Me.LblWeight.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlExpiryDate
        '
        Me.PnlExpiryDate.Controls.Add(Me.LblExpiryDateValue)
        Me.PnlExpiryDate.Controls.Add(Me.LblExpiryDate)
        Me.PnlExpiryDate.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlExpiryDate.Location = New System.Drawing.Point(0, 26)
        Me.PnlExpiryDate.Name = "PnlExpiryDate"
        Me.PnlExpiryDate.Size = New System.Drawing.Size(232, 26)
        '
        'LblExpiryDateValue
        '
        Me.LblExpiryDateValue.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblExpiryDateValue.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblExpiryDateValue.Location = New System.Drawing.Point(86, 0)
        Me.LblExpiryDateValue.Name = "LblExpiryDateValue"
        Me.LblExpiryDateValue.Size = New System.Drawing.Size(146, 14)
        Me.LblExpiryDateValue.Text = "05/06/2013"
        '
        'LblExpiryDate
        '
        Me.LblExpiryDate.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblExpiryDate.Location = New System.Drawing.Point(0, 0)
        Me.LblExpiryDate.Name = "LblExpiryDate"
        Me.LblExpiryDate.Size = New System.Drawing.Size(86, 26)
        Me.LblExpiryDate.Text = "EXPIRY DATE"
        Me.LblExpiryDate.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlCreatedDate
        '
        Me.PnlCreatedDate.Controls.Add(Me.LblCreatedDateValue)
        Me.PnlCreatedDate.Controls.Add(Me.LblCreatedDate)
        Me.PnlCreatedDate.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlCreatedDate.Location = New System.Drawing.Point(0, 0)
        Me.PnlCreatedDate.Name = "PnlCreatedDate"
        Me.PnlCreatedDate.Size = New System.Drawing.Size(232, 26)
        '
        'LblCreatedDateValue
        '
        Me.LblCreatedDateValue.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblCreatedDateValue.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblCreatedDateValue.Location = New System.Drawing.Point(86, 0)
        Me.LblCreatedDateValue.Name = "LblCreatedDateValue"
        Me.LblCreatedDateValue.Size = New System.Drawing.Size(146, 14)
        Me.LblCreatedDateValue.Text = "01/03/2012"
        '
        'LblCreatedDate
        '
        Me.LblCreatedDate.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblCreatedDate.Location = New System.Drawing.Point(0, 0)
        Me.LblCreatedDate.Name = "LblCreatedDate"
        Me.LblCreatedDate.Size = New System.Drawing.Size(86, 26)
        Me.LblCreatedDate.Text = "CREATED DATE"
        Me.LblCreatedDate.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.PnlDetail)
        Me.TabPage1.Controls.Add(Me.PnlButtonsSku)
        Me.TabPage1.Location = New System.Drawing.Point(0, 0)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(240, 214)
        Me.TabPage1.Text = "Linea actual"
        '
        'PnlDetail
        '
        Me.PnlDetail.AutoScroll = True
        Me.PnlDetail.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PnlDetail.Controls.Add(Me.PnlSerial)
        Me.PnlDetail.Controls.Add(Me.PnlLot)
        Me.PnlDetail.Controls.Add(Me.PnlQtyPending)
        Me.PnlDetail.Controls.Add(Me.PnlDescription)
        Me.PnlDetail.Controls.Add(Me.PnlSkuConfirm)
        Me.PnlDetail.Controls.Add(Me.PnlCode)
        Me.PnlDetail.Controls.Add(Me.PnlLocationConfirm)
        Me.PnlDetail.Controls.Add(Me.PnlLocation)
        Me.PnlDetail.Controls.Add(Me.PnlLpnConfirm)
        Me.PnlDetail.Controls.Add(Me.PnlLpn)
        Me.PnlDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlDetail.Location = New System.Drawing.Point(0, 0)
        Me.PnlDetail.Name = "PnlDetail"
        Me.PnlDetail.Size = New System.Drawing.Size(240, 199)
        '
        'PnlSerial
        '
        Me.PnlSerial.Controls.Add(Me.LblSerialValue)
        Me.PnlSerial.Controls.Add(Me.LblSerial)
        Me.PnlSerial.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlSerial.Location = New System.Drawing.Point(0, 171)
        Me.PnlSerial.Name = "PnlSerial"
        Me.PnlSerial.Size = New System.Drawing.Size(240, 16)
        '
        'LblSerialValue
        '
        Me.LblSerialValue.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblSerialValue.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblSerialValue.Location = New System.Drawing.Point(64, 0)
        Me.LblSerialValue.Name = "LblSerialValue"
        Me.LblSerialValue.Size = New System.Drawing.Size(176, 14)
        Me.LblSerialValue.Text = "SN56743"
        '
        'LblSerial
        '
        Me.LblSerial.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblSerial.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblSerial.Location = New System.Drawing.Point(0, 0)
        Me.LblSerial.Name = "LblSerial"
        Me.LblSerial.Size = New System.Drawing.Size(64, 16)
        Me.LblSerial.Text = "Serial"
        Me.LblSerial.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlLot
        '
        Me.PnlLot.Controls.Add(Me.LblLotValue)
        Me.PnlLot.Controls.Add(Me.Lbllot)
        Me.PnlLot.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlLot.Location = New System.Drawing.Point(0, 155)
        Me.PnlLot.Name = "PnlLot"
        Me.PnlLot.Size = New System.Drawing.Size(240, 16)
        '
        'LblLotValue
        '
        Me.LblLotValue.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblLotValue.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblLotValue.Location = New System.Drawing.Point(64, 0)
        Me.LblLotValue.Name = "LblLotValue"
        Me.LblLotValue.Size = New System.Drawing.Size(176, 14)
        Me.LblLotValue.Text = "L9876655"
        '
        'Lbllot
        '
        Me.Lbllot.Dock = System.Windows.Forms.DockStyle.Left
        Me.Lbllot.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lbllot.Location = New System.Drawing.Point(0, 0)
        Me.Lbllot.Name = "Lbllot"
        Me.Lbllot.Size = New System.Drawing.Size(64, 16)
        Me.Lbllot.Text = "Lote"
        Me.Lbllot.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlQtyPending
        '
        Me.PnlQtyPending.Controls.Add(Me.LblQtyPendigValue)
        Me.PnlQtyPending.Controls.Add(Me.LblQtyPending)
        Me.PnlQtyPending.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlQtyPending.Location = New System.Drawing.Point(0, 139)
        Me.PnlQtyPending.Name = "PnlQtyPending"
        Me.PnlQtyPending.Size = New System.Drawing.Size(240, 16)
        '
        'LblQtyPendigValue
        '
        Me.LblQtyPendigValue.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblQtyPendigValue.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblQtyPendigValue.ForeColor = System.Drawing.Color.Red
        Me.LblQtyPendigValue.Location = New System.Drawing.Point(64, 0)
        Me.LblQtyPendigValue.Name = "LblQtyPendigValue"
        Me.LblQtyPendigValue.Size = New System.Drawing.Size(176, 14)
        Me.LblQtyPendigValue.Text = "0"
        '
        'LblQtyPending
        '
        Me.LblQtyPending.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblQtyPending.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblQtyPending.Location = New System.Drawing.Point(0, 0)
        Me.LblQtyPending.Name = "LblQtyPending"
        Me.LblQtyPending.Size = New System.Drawing.Size(64, 16)
        Me.LblQtyPending.Text = "Cantidad"
        Me.LblQtyPending.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlDescription
        '
        Me.PnlDescription.Controls.Add(Me.LblDescriptionValue)
        Me.PnlDescription.Controls.Add(Me.LblDescription)
        Me.PnlDescription.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlDescription.Location = New System.Drawing.Point(0, 110)
        Me.PnlDescription.Name = "PnlDescription"
        Me.PnlDescription.Size = New System.Drawing.Size(240, 29)
        '
        'LblDescriptionValue
        '
        Me.LblDescriptionValue.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblDescriptionValue.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblDescriptionValue.Location = New System.Drawing.Point(64, 0)
        Me.LblDescriptionValue.Multiline = True
        Me.LblDescriptionValue.Name = "LblDescriptionValue"
        Me.LblDescriptionValue.ReadOnly = True
        Me.LblDescriptionValue.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.LblDescriptionValue.Size = New System.Drawing.Size(176, 28)
        Me.LblDescriptionValue.TabIndex = 2
        Me.LblDescriptionValue.Text = "GALLETA SALTIN TACO x 12"
        '
        'LblDescription
        '
        Me.LblDescription.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblDescription.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblDescription.Location = New System.Drawing.Point(0, 0)
        Me.LblDescription.Name = "LblDescription"
        Me.LblDescription.Size = New System.Drawing.Size(64, 29)
        Me.LblDescription.Text = "Descripcion"
        Me.LblDescription.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlSkuConfirm
        '
        Me.PnlSkuConfirm.Controls.Add(Me.txtSkuConfirm)
        Me.PnlSkuConfirm.Controls.Add(Me.Label3)
        Me.PnlSkuConfirm.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlSkuConfirm.Location = New System.Drawing.Point(0, 89)
        Me.PnlSkuConfirm.Name = "PnlSkuConfirm"
        Me.PnlSkuConfirm.Size = New System.Drawing.Size(240, 21)
        '
        'txtSkuConfirm
        '
        Me.txtSkuConfirm.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtSkuConfirm.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtSkuConfirm.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.txtSkuConfirm.Location = New System.Drawing.Point(64, 0)
        Me.txtSkuConfirm.Name = "txtSkuConfirm"
        Me.txtSkuConfirm.Size = New System.Drawing.Size(176, 19)
        Me.txtSkuConfirm.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 21)
        Me.Label3.Text = "Confirmar"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlCode
        '
        Me.PnlCode.Controls.Add(Me.LblSkuValue)
        Me.PnlCode.Controls.Add(Me.LblSku)
        Me.PnlCode.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlCode.Location = New System.Drawing.Point(0, 73)
        Me.PnlCode.Name = "PnlCode"
        Me.PnlCode.Size = New System.Drawing.Size(240, 16)
        '
        'LblSkuValue
        '
        Me.LblSkuValue.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblSkuValue.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LblSkuValue.Location = New System.Drawing.Point(64, 0)
        Me.LblSkuValue.Name = "LblSkuValue"
        Me.LblSkuValue.Size = New System.Drawing.Size(176, 14)
        Me.LblSkuValue.Text = "12"
        '
        'LblSku
        '
        Me.LblSku.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblSku.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblSku.Location = New System.Drawing.Point(0, 0)
        Me.LblSku.Name = "LblSku"
        Me.LblSku.Size = New System.Drawing.Size(64, 16)
        Me.LblSku.Text = "Sku"
        Me.LblSku.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlLocationConfirm
        '
        Me.PnlLocationConfirm.Controls.Add(Me.txtLocationConfirm)
        Me.PnlLocationConfirm.Controls.Add(Me.Label1)
        Me.PnlLocationConfirm.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlLocationConfirm.Location = New System.Drawing.Point(0, 52)
        Me.PnlLocationConfirm.Name = "PnlLocationConfirm"
        Me.PnlLocationConfirm.Size = New System.Drawing.Size(240, 21)
        '
        'txtLocationConfirm
        '
        Me.txtLocationConfirm.AllowPlatform = True
        Me.txtLocationConfirm.AllowRackPosition = True
        Me.txtLocationConfirm.AllowTrafficArea = True
        Me.txtLocationConfirm.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtLocationConfirm.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.txtLocationConfirm.Location = New System.Drawing.Point(64, 0)
        Me.txtLocationConfirm.Name = "txtLocationConfirm"
        Me.txtLocationConfirm.Size = New System.Drawing.Size(176, 19)
        Me.txtLocationConfirm.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 21)
        Me.Label1.Text = "Confirmar"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlLocation
        '
        Me.PnlLocation.Controls.Add(Me.LblLocationValue)
        Me.PnlLocation.Controls.Add(Me.LblLocation)
        Me.PnlLocation.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlLocation.Location = New System.Drawing.Point(0, 36)
        Me.PnlLocation.Name = "PnlLocation"
        Me.PnlLocation.Size = New System.Drawing.Size(240, 16)
        '
        'LblLocationValue
        '
        Me.LblLocationValue.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblLocationValue.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LblLocationValue.Location = New System.Drawing.Point(64, 0)
        Me.LblLocationValue.Name = "LblLocationValue"
        Me.LblLocationValue.Size = New System.Drawing.Size(176, 14)
        Me.LblLocationValue.Text = "P1-56-2"
        '
        'LblLocation
        '
        Me.LblLocation.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblLocation.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblLocation.Location = New System.Drawing.Point(0, 0)
        Me.LblLocation.Name = "LblLocation"
        Me.LblLocation.Size = New System.Drawing.Size(64, 16)
        Me.LblLocation.Text = "Ubicacion"
        Me.LblLocation.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlLpnConfirm
        '
        Me.PnlLpnConfirm.Controls.Add(Me.txtLpnConfirm)
        Me.PnlLpnConfirm.Controls.Add(Me.Label2)
        Me.PnlLpnConfirm.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlLpnConfirm.Location = New System.Drawing.Point(0, 16)
        Me.PnlLpnConfirm.Name = "PnlLpnConfirm"
        Me.PnlLpnConfirm.Size = New System.Drawing.Size(240, 20)
        '
        'txtLpnConfirm
        '
        Me.txtLpnConfirm.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtLpnConfirm.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.txtLpnConfirm.Location = New System.Drawing.Point(64, 0)
        Me.txtLpnConfirm.Name = "txtLpnConfirm"
        Me.txtLpnConfirm.Size = New System.Drawing.Size(176, 19)
        Me.txtLpnConfirm.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 20)
        Me.Label2.Text = "Confirmar"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlLpn
        '
        Me.PnlLpn.Controls.Add(Me.LblLpnValue)
        Me.PnlLpn.Controls.Add(Me.LblLpn)
        Me.PnlLpn.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlLpn.Location = New System.Drawing.Point(0, 0)
        Me.PnlLpn.Name = "PnlLpn"
        Me.PnlLpn.Size = New System.Drawing.Size(240, 16)
        '
        'LblLpnValue
        '
        Me.LblLpnValue.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblLpnValue.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LblLpnValue.Location = New System.Drawing.Point(64, 0)
        Me.LblLpnValue.Name = "LblLpnValue"
        Me.LblLpnValue.Size = New System.Drawing.Size(176, 14)
        Me.LblLpnValue.Text = "PL12098"
        '
        'LblLpn
        '
        Me.LblLpn.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblLpn.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblLpn.Location = New System.Drawing.Point(0, 0)
        Me.LblLpn.Name = "LblLpn"
        Me.LblLpn.Size = New System.Drawing.Size(64, 16)
        Me.LblLpn.Text = "LPN"
        Me.LblLpn.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlButtonsSku
        '
        Me.PnlButtonsSku.Controls.Add(Me.PnlButtonNavigator)
        Me.PnlButtonsSku.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlButtonsSku.Location = New System.Drawing.Point(0, 199)
        Me.PnlButtonsSku.Name = "PnlButtonsSku"
        Me.PnlButtonsSku.Size = New System.Drawing.Size(240, 15)
        '
        'PnlButtonNavigator
        '
        Me.PnlButtonNavigator.Controls.Add(Me.LblCurrentLineNav)
        Me.PnlButtonNavigator.Controls.Add(Me.BtnNext)
        Me.PnlButtonNavigator.Controls.Add(Me.BtnPrevious)
        Me.PnlButtonNavigator.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlButtonNavigator.Location = New System.Drawing.Point(0, 0)
        Me.PnlButtonNavigator.Name = "PnlButtonNavigator"
        Me.PnlButtonNavigator.Size = New System.Drawing.Size(240, 15)
        '
        'LblCurrentLineNav
        '
        Me.LblCurrentLineNav.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCurrentLineNav.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LblCurrentLineNav.ForeColor = System.Drawing.Color.Blue
        Me.LblCurrentLineNav.Location = New System.Drawing.Point(36, 0)
        Me.LblCurrentLineNav.Name = "LblCurrentLineNav"
        Me.LblCurrentLineNav.Size = New System.Drawing.Size(168, 15)
        Me.LblCurrentLineNav.Text = "1 de 139"
        Me.LblCurrentLineNav.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'BtnNext
        '
        Me.BtnNext.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnNext.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.BtnNext.Location = New System.Drawing.Point(204, 0)
        Me.BtnNext.Name = "BtnNext"
        Me.BtnNext.Size = New System.Drawing.Size(36, 15)
        Me.BtnNext.TabIndex = 13
        Me.BtnNext.Text = ">"
        '
        'BtnPrevious
        '
        Me.BtnPrevious.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnPrevious.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.BtnPrevious.Location = New System.Drawing.Point(0, 0)
        Me.BtnPrevious.Name = "BtnPrevious"
        Me.BtnPrevious.Size = New System.Drawing.Size(36, 15)
        Me.BtnPrevious.TabIndex = 12
        Me.BtnPrevious.Text = "<"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 31)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(240, 237)
        Me.TabControl1.TabIndex = 3
        '
        'PalletOrderLineWcFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelSuperior)
        Me.Menu = Me.mainMenu1
        Me.Name = "PalletOrderLineWcFrm"
        Me.Text = "AppName"
        Me.PanelSuperior.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.PnlField5.ResumeLayout(False)
        Me.PnlField4.ResumeLayout(False)
        Me.PnlField3.ResumeLayout(False)
        Me.PnlField2.ResumeLayout(False)
        Me.PnlField1.ResumeLayout(False)
        Me.PnlQtyRemaining.ResumeLayout(False)
        Me.PnlQtyPicked.ResumeLayout(False)
        Me.PnlQtyOrder.ResumeLayout(False)
        Me.PnlWieght.ResumeLayout(False)
        Me.PnlExpiryDate.ResumeLayout(False)
        Me.PnlCreatedDate.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.PnlDetail.ResumeLayout(False)
        Me.PnlSerial.ResumeLayout(False)
        Me.PnlLot.ResumeLayout(False)
        Me.PnlQtyPending.ResumeLayout(False)
        Me.PnlDescription.ResumeLayout(False)
        Me.PnlSkuConfirm.ResumeLayout(False)
        Me.PnlCode.ResumeLayout(False)
        Me.PnlLocationConfirm.ResumeLayout(False)
        Me.PnlLocation.ResumeLayout(False)
        Me.PnlLpnConfirm.ResumeLayout(False)
        Me.PnlLpn.ResumeLayout(False)
        Me.PnlButtonsSku.ResumeLayout(False)
        Me.PnlButtonNavigator.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
