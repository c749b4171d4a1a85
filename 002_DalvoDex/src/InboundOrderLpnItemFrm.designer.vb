<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InboundOrderLpnItemFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InboundOrderLpnItemFrm))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu()
        Me.PanelSuperior = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.LblCurrentUser = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PnlLot = New System.Windows.Forms.Panel()
        Me.TxtLot = New System.Windows.Forms.TextBox()
        Me.LblLot = New System.Windows.Forms.Label()
        Me.PnlCreatedDate = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtCreatedDate = New System.Windows.Forms.TextBox()
        Me.LblCreatedDate = New System.Windows.Forms.Label()
        Me.PnlExpiryDate = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtExpiryDate = New System.Windows.Forms.TextBox()
        Me.LblExpiryDate = New System.Windows.Forms.Label()
        Me.PnlWeight = New System.Windows.Forms.Panel()
        Me.PnlUoms = New System.Windows.Forms.Panel()
        Me.TxtWeight = New System.Windows.Forms.TextBox()
        Me.LblWeight = New System.Windows.Forms.Label()
        Me.PnlField1 = New System.Windows.Forms.Panel()
        Me.TxtField1 = New System.Windows.Forms.TextBox()
        Me.CmbField1 = New System.Windows.Forms.ComboBox()
        Me.LblField1 = New System.Windows.Forms.Label()
        Me.PnlField2 = New System.Windows.Forms.Panel()
        Me.CmbField2 = New System.Windows.Forms.ComboBox()
        Me.TxtField2 = New System.Windows.Forms.TextBox()
        Me.LblField2 = New System.Windows.Forms.Label()
        Me.PnlField3 = New System.Windows.Forms.Panel()
        Me.CmbField3 = New System.Windows.Forms.ComboBox()
        Me.TxtField3 = New System.Windows.Forms.TextBox()
        Me.LblField3 = New System.Windows.Forms.Label()
        Me.PnlField4 = New System.Windows.Forms.Panel()
        Me.CmbField4 = New System.Windows.Forms.ComboBox()
        Me.TxtField4 = New System.Windows.Forms.TextBox()
        Me.LblField4 = New System.Windows.Forms.Label()
        Me.PnlField5 = New System.Windows.Forms.Panel()
        Me.CmbField5 = New System.Windows.Forms.ComboBox()
        Me.TxtField5 = New System.Windows.Forms.TextBox()
        Me.LblField5 = New System.Windows.Forms.Label()
        Me.PnlButtons = New System.Windows.Forms.Panel()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.PanelSuperior.SuspendLayout()
        Me.PnlLot.SuspendLayout()
        Me.PnlCreatedDate.SuspendLayout()
        Me.PnlExpiryDate.SuspendLayout()
        Me.PnlWeight.SuspendLayout()
        Me.PnlField1.SuspendLayout()
        Me.PnlField2.SuspendLayout()
        Me.PnlField3.SuspendLayout()
        Me.PnlField4.SuspendLayout()
        Me.PnlField5.SuspendLayout()
        Me.PnlButtons.SuspendLayout()
        Me.SuspendLayout()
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
        Me.Label9.Size = New System.Drawing.Size(227, 16)
        Me.Label9.Text = "__________________________________"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PnlLot
        '
        Me.PnlLot.Controls.Add(Me.TxtLot)
        Me.PnlLot.Controls.Add(Me.LblLot)
        Me.PnlLot.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlLot.Location = New System.Drawing.Point(0, 30)
        Me.PnlLot.Name = "PnlLot"
        Me.PnlLot.Size = New System.Drawing.Size(227, 24)
        '
        'TxtLot
        '
        Me.TxtLot.Dock = System.Windows.Forms.DockStyle.Left
        Me.TxtLot.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TxtLot.Location = New System.Drawing.Point(86, 0)
        Me.TxtLot.MaxLength = 32
        Me.TxtLot.Name = "TxtLot"
        Me.TxtLot.Size = New System.Drawing.Size(140, 19)
        Me.TxtLot.TabIndex = 1
        '
        'LblLot
        '
        Me.LblLot.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblLot.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblLot.Location = New System.Drawing.Point(0, 0)
        Me.LblLot.Name = "LblLot"
        Me.LblLot.Size = New System.Drawing.Size(86, 24)
        Me.LblLot.Text = "LOT"
        Me.LblLot.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlCreatedDate
        '
        Me.PnlCreatedDate.Controls.Add(Me.Label2)
        Me.PnlCreatedDate.Controls.Add(Me.TxtCreatedDate)
        Me.PnlCreatedDate.Controls.Add(Me.LblCreatedDate)
        Me.PnlCreatedDate.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlCreatedDate.Location = New System.Drawing.Point(0, 54)
        Me.PnlCreatedDate.Name = "PnlCreatedDate"
        Me.PnlCreatedDate.Size = New System.Drawing.Size(227, 24)
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label2.Location = New System.Drawing.Point(161, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 24)
        Me.Label2.Text = "dd/MM/yyyy"
        '
        'TxtCreatedDate
        '
        Me.TxtCreatedDate.Dock = System.Windows.Forms.DockStyle.Left
        Me.TxtCreatedDate.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TxtCreatedDate.Location = New System.Drawing.Point(86, 0)
        Me.TxtCreatedDate.Name = "TxtCreatedDate"
        Me.TxtCreatedDate.Size = New System.Drawing.Size(75, 19)
        Me.TxtCreatedDate.TabIndex = 2
        '
        'LblCreatedDate
        '
        Me.LblCreatedDate.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblCreatedDate.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblCreatedDate.Location = New System.Drawing.Point(0, 0)
        Me.LblCreatedDate.Name = "LblCreatedDate"
        Me.LblCreatedDate.Size = New System.Drawing.Size(86, 24)
        Me.LblCreatedDate.Text = "CREATED_DATE"
        Me.LblCreatedDate.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlExpiryDate
        '
        Me.PnlExpiryDate.Controls.Add(Me.Label1)
        Me.PnlExpiryDate.Controls.Add(Me.TxtExpiryDate)
        Me.PnlExpiryDate.Controls.Add(Me.LblExpiryDate)
        Me.PnlExpiryDate.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlExpiryDate.Location = New System.Drawing.Point(0, 78)
        Me.PnlExpiryDate.Name = "PnlExpiryDate"
        Me.PnlExpiryDate.Size = New System.Drawing.Size(227, 24)
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label1.Location = New System.Drawing.Point(161, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 24)
        Me.Label1.Text = "dd/MM/yyyy"
        '
        'TxtExpiryDate
        '
        Me.TxtExpiryDate.Dock = System.Windows.Forms.DockStyle.Left
        Me.TxtExpiryDate.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TxtExpiryDate.Location = New System.Drawing.Point(86, 0)
        Me.TxtExpiryDate.Name = "TxtExpiryDate"
        Me.TxtExpiryDate.Size = New System.Drawing.Size(75, 19)
        Me.TxtExpiryDate.TabIndex = 3
        '
        'LblExpiryDate
        '
        Me.LblExpiryDate.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblExpiryDate.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblExpiryDate.Location = New System.Drawing.Point(0, 0)
        Me.LblExpiryDate.Name = "LblExpiryDate"
        Me.LblExpiryDate.Size = New System.Drawing.Size(86, 24)
        Me.LblExpiryDate.Text = "EXPIRY_DATE"
        Me.LblExpiryDate.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlWeight
        '
        Me.PnlWeight.Controls.Add(Me.PnlUoms)
        Me.PnlWeight.Controls.Add(Me.TxtWeight)
        Me.PnlWeight.Controls.Add(Me.LblWeight)
        Me.PnlWeight.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlWeight.Location = New System.Drawing.Point(0, 102)
        Me.PnlWeight.Name = "PnlWeight"
        Me.PnlWeight.Size = New System.Drawing.Size(227, 24)
        '
        'PnlUoms
        '
        Me.PnlUoms.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlUoms.Location = New System.Drawing.Point(161, 0)
        Me.PnlUoms.Name = "PnlUoms"
        Me.PnlUoms.Size = New System.Drawing.Size(66, 21)
        '
        'TxtWeight
        '
        Me.TxtWeight.Dock = System.Windows.Forms.DockStyle.Left
        Me.TxtWeight.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TxtWeight.Location = New System.Drawing.Point(86, 0)
        Me.TxtWeight.Name = "TxtWeight"
        Me.TxtWeight.Size = New System.Drawing.Size(75, 19)
        Me.TxtWeight.TabIndex = 4
        '
        'LblWeight
        '
        Me.LblWeight.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblWeight.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblWeight.Location = New System.Drawing.Point(0, 0)
        Me.LblWeight.Name = "LblWeight"
        Me.LblWeight.Size = New System.Drawing.Size(86, 24)
        Me.LblWeight.Text = "WEIGHT"
        Me.LblWeight.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlField1
        '
        Me.PnlField1.Controls.Add(Me.TxtField1)
        Me.PnlField1.Controls.Add(Me.CmbField1)
        Me.PnlField1.Controls.Add(Me.LblField1)
        Me.PnlField1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlField1.Location = New System.Drawing.Point(0, 126)
        Me.PnlField1.Name = "PnlField1"
        Me.PnlField1.Size = New System.Drawing.Size(227, 24)
        '
        'TxtField1
        '
        Me.TxtField1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TxtField1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TxtField1.Location = New System.Drawing.Point(86, 20)
        Me.TxtField1.Name = "TxtField1"
        Me.TxtField1.Size = New System.Drawing.Size(141, 19)
        Me.TxtField1.TabIndex = 3
        '
        'CmbField1
        '
        Me.CmbField1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CmbField1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.CmbField1.Location = New System.Drawing.Point(86, 0)
        Me.CmbField1.Name = "CmbField1"
        Me.CmbField1.Size = New System.Drawing.Size(141, 20)
        Me.CmbField1.TabIndex = 4
        '
        'LblField1
        '
        Me.LblField1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblField1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblField1.Location = New System.Drawing.Point(0, 0)
        Me.LblField1.Name = "LblField1"
        Me.LblField1.Size = New System.Drawing.Size(86, 24)
        Me.LblField1.Text = "FIELD1"
        Me.LblField1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlField2
        '
        Me.PnlField2.Controls.Add(Me.CmbField2)
        Me.PnlField2.Controls.Add(Me.TxtField2)
        Me.PnlField2.Controls.Add(Me.LblField2)
        Me.PnlField2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlField2.Location = New System.Drawing.Point(0, 150)
        Me.PnlField2.Name = "PnlField2"
        Me.PnlField2.Size = New System.Drawing.Size(227, 24)
        '
        'CmbField2
        '
        Me.CmbField2.Dock = System.Windows.Forms.DockStyle.Top
        Me.CmbField2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.CmbField2.Location = New System.Drawing.Point(86, 19)
        Me.CmbField2.Name = "CmbField2"
        Me.CmbField2.Size = New System.Drawing.Size(141, 20)
        Me.CmbField2.TabIndex = 6
        '
        'TxtField2
        '
        Me.TxtField2.Dock = System.Windows.Forms.DockStyle.Top
        Me.TxtField2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TxtField2.Location = New System.Drawing.Point(86, 0)
        Me.TxtField2.Name = "TxtField2"
        Me.TxtField2.Size = New System.Drawing.Size(141, 19)
        Me.TxtField2.TabIndex = 5
        '
        'LblField2
        '
        Me.LblField2.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblField2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblField2.Location = New System.Drawing.Point(0, 0)
        Me.LblField2.Name = "LblField2"
        Me.LblField2.Size = New System.Drawing.Size(86, 24)
        Me.LblField2.Text = "FIELD2"
        Me.LblField2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlField3
        '
        Me.PnlField3.Controls.Add(Me.CmbField3)
        Me.PnlField3.Controls.Add(Me.TxtField3)
        Me.PnlField3.Controls.Add(Me.LblField3)
        Me.PnlField3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlField3.Location = New System.Drawing.Point(0, 174)
        Me.PnlField3.Name = "PnlField3"
        Me.PnlField3.Size = New System.Drawing.Size(227, 24)
        '
        'CmbField3
        '
        Me.CmbField3.Dock = System.Windows.Forms.DockStyle.Top
        Me.CmbField3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.CmbField3.Location = New System.Drawing.Point(86, 19)
        Me.CmbField3.Name = "CmbField3"
        Me.CmbField3.Size = New System.Drawing.Size(141, 20)
        Me.CmbField3.TabIndex = 6
        '
        'TxtField3
        '
        Me.TxtField3.Dock = System.Windows.Forms.DockStyle.Top
        Me.TxtField3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TxtField3.Location = New System.Drawing.Point(86, 0)
        Me.TxtField3.Name = "TxtField3"
        Me.TxtField3.Size = New System.Drawing.Size(141, 19)
        Me.TxtField3.TabIndex = 5
        '
        'LblField3
        '
        Me.LblField3.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblField3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblField3.Location = New System.Drawing.Point(0, 0)
        Me.LblField3.Name = "LblField3"
        Me.LblField3.Size = New System.Drawing.Size(86, 24)
        Me.LblField3.Text = "FIELD3"
        Me.LblField3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlField4
        '
        Me.PnlField4.Controls.Add(Me.CmbField4)
        Me.PnlField4.Controls.Add(Me.TxtField4)
        Me.PnlField4.Controls.Add(Me.LblField4)
        Me.PnlField4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlField4.Location = New System.Drawing.Point(0, 198)
        Me.PnlField4.Name = "PnlField4"
        Me.PnlField4.Size = New System.Drawing.Size(227, 24)
        '
        'CmbField4
        '
        Me.CmbField4.Dock = System.Windows.Forms.DockStyle.Top
        Me.CmbField4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.CmbField4.Location = New System.Drawing.Point(86, 19)
        Me.CmbField4.Name = "CmbField4"
        Me.CmbField4.Size = New System.Drawing.Size(141, 20)
        Me.CmbField4.TabIndex = 6
        '
        'TxtField4
        '
        Me.TxtField4.Dock = System.Windows.Forms.DockStyle.Top
        Me.TxtField4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TxtField4.Location = New System.Drawing.Point(86, 0)
        Me.TxtField4.Name = "TxtField4"
        Me.TxtField4.Size = New System.Drawing.Size(141, 19)
        Me.TxtField4.TabIndex = 5
        '
        'LblField4
        '
        Me.LblField4.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblField4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblField4.Location = New System.Drawing.Point(0, 0)
        Me.LblField4.Name = "LblField4"
        Me.LblField4.Size = New System.Drawing.Size(86, 24)
        Me.LblField4.Text = "FIELD4"
        Me.LblField4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlField5
        '
        Me.PnlField5.Controls.Add(Me.CmbField5)
        Me.PnlField5.Controls.Add(Me.TxtField5)
        Me.PnlField5.Controls.Add(Me.LblField5)
        Me.PnlField5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlField5.Location = New System.Drawing.Point(0, 222)
        Me.PnlField5.Name = "PnlField5"
        Me.PnlField5.Size = New System.Drawing.Size(227, 24)
        '
        'CmbField5
        '
        Me.CmbField5.Dock = System.Windows.Forms.DockStyle.Top
        Me.CmbField5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.CmbField5.Location = New System.Drawing.Point(86, 19)
        Me.CmbField5.Name = "CmbField5"
        Me.CmbField5.Size = New System.Drawing.Size(141, 20)
        Me.CmbField5.TabIndex = 6
        '
        'TxtField5
        '
        Me.TxtField5.Dock = System.Windows.Forms.DockStyle.Top
        Me.TxtField5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TxtField5.Location = New System.Drawing.Point(86, 0)
        Me.TxtField5.Name = "TxtField5"
        Me.TxtField5.Size = New System.Drawing.Size(141, 19)
        Me.TxtField5.TabIndex = 5
        '
        'LblField5
        '
        Me.LblField5.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblField5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblField5.Location = New System.Drawing.Point(0, 0)
        Me.LblField5.Name = "LblField5"
        Me.LblField5.Size = New System.Drawing.Size(86, 24)
        Me.LblField5.Text = "FIELD5"
        Me.LblField5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlButtons
        '
        Me.PnlButtons.Controls.Add(Me.BtnCancel)
        Me.PnlButtons.Controls.Add(Me.BtnOk)
        Me.PnlButtons.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlButtons.Location = New System.Drawing.Point(0, 246)
        Me.PnlButtons.Name = "PnlButtons"
        Me.PnlButtons.Size = New System.Drawing.Size(227, 24)
        '
        'BtnCancel
        '
        Me.BtnCancel.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnCancel.Location = New System.Drawing.Point(72, 0)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(72, 24)
        Me.BtnCancel.TabIndex = 6
        Me.BtnCancel.Text = "CANCEL"
        '
        'BtnOk
        '
        Me.BtnOk.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnOk.Location = New System.Drawing.Point(0, 0)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(72, 24)
        Me.BtnOk.TabIndex = 5
        Me.BtnOk.Text = "OK"
        '
        'InboundOrderLpnItemFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.PnlButtons)
        Me.Controls.Add(Me.PnlField5)
        Me.Controls.Add(Me.PnlField4)
        Me.Controls.Add(Me.PnlField3)
        Me.Controls.Add(Me.PnlField2)
        Me.Controls.Add(Me.PnlField1)
        Me.Controls.Add(Me.PnlWeight)
        Me.Controls.Add(Me.PnlExpiryDate)
        Me.Controls.Add(Me.PnlCreatedDate)
        Me.Controls.Add(Me.PnlLot)
        Me.Controls.Add(Me.PanelSuperior)
        Me.KeyPreview = True
        Me.Menu = Me.mainMenu1
        Me.Name = "InboundOrderLpnItemFrm"
        Me.Text = "AppName"
        Me.PanelSuperior.ResumeLayout(False)
        Me.PnlLot.ResumeLayout(False)
        Me.PnlCreatedDate.ResumeLayout(False)
        Me.PnlExpiryDate.ResumeLayout(False)
        Me.PnlWeight.ResumeLayout(False)
        Me.PnlField1.ResumeLayout(False)
        Me.PnlField2.ResumeLayout(False)
        Me.PnlField3.ResumeLayout(False)
        Me.PnlField4.ResumeLayout(False)
        Me.PnlField5.ResumeLayout(False)
        Me.PnlButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelSuperior As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents LblCurrentUser As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PnlLot As System.Windows.Forms.Panel
    Friend WithEvents TxtLot As System.Windows.Forms.TextBox
    Friend WithEvents LblLot As System.Windows.Forms.Label
    Friend WithEvents PnlCreatedDate As System.Windows.Forms.Panel
    Friend WithEvents TxtCreatedDate As System.Windows.Forms.TextBox
    Friend WithEvents LblCreatedDate As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PnlExpiryDate As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtExpiryDate As System.Windows.Forms.TextBox
    Friend WithEvents LblExpiryDate As System.Windows.Forms.Label
    Friend WithEvents PnlWeight As System.Windows.Forms.Panel
    Friend WithEvents PnlUoms As System.Windows.Forms.Panel
    Friend WithEvents TxtWeight As System.Windows.Forms.TextBox
    Friend WithEvents LblWeight As System.Windows.Forms.Label
    Friend WithEvents PnlField1 As System.Windows.Forms.Panel
    Friend WithEvents LblField1 As System.Windows.Forms.Label
    Friend WithEvents PnlField2 As System.Windows.Forms.Panel
    Friend WithEvents LblField2 As System.Windows.Forms.Label
    Friend WithEvents PnlField3 As System.Windows.Forms.Panel
    Friend WithEvents LblField3 As System.Windows.Forms.Label
    Friend WithEvents PnlField4 As System.Windows.Forms.Panel
    Friend WithEvents LblField4 As System.Windows.Forms.Label
    Friend WithEvents PnlField5 As System.Windows.Forms.Panel
    Friend WithEvents LblField5 As System.Windows.Forms.Label
    Friend WithEvents PnlButtons As System.Windows.Forms.Panel
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents CmbField1 As System.Windows.Forms.ComboBox
    Friend WithEvents TxtField1 As System.Windows.Forms.TextBox
    Friend WithEvents CmbField2 As System.Windows.Forms.ComboBox
    Friend WithEvents TxtField2 As System.Windows.Forms.TextBox
    Friend WithEvents CmbField3 As System.Windows.Forms.ComboBox
    Friend WithEvents TxtField3 As System.Windows.Forms.TextBox
    Friend WithEvents CmbField4 As System.Windows.Forms.ComboBox
    Friend WithEvents TxtField4 As System.Windows.Forms.TextBox
    Friend WithEvents CmbField5 As System.Windows.Forms.ComboBox
    Friend WithEvents TxtField5 As System.Windows.Forms.TextBox
End Class
