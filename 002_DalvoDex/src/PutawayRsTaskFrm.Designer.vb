<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PutawayRsTaskFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PutawayRsTaskFrm))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MitPutaway = New System.Windows.Forms.MenuItem()
        Me.MainMenu2 = New System.Windows.Forms.MainMenu()
        Me.MIBackForm = New System.Windows.Forms.MenuItem()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PanelSuperior = New System.Windows.Forms.Panel()
        Me.LblCurrentUser = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PnlDetail = New System.Windows.Forms.Panel()
        Me.LnkLocationValue = New System.Windows.Forms.LinkLabel()
        Me.BtnSelectLocation = New System.Windows.Forms.Button()
        Me.PnlQueryLpn = New System.Windows.Forms.Panel()
        Me.PanelSuperior.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PnlDetail.SuspendLayout()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MenuItem1)
        Me.mainMenu1.MenuItems.Add(Me.MitPutaway)
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "Atras"
        '
        'MitPutaway
        '
        Me.MitPutaway.Text = "Almacenar"
        '
        'MainMenu2
        '
        Me.MainMenu2.MenuItems.Add(Me.MIBackForm)
        '
        'MIBackForm
        '
        Me.MIBackForm.Text = "Atras"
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
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.PnlDetail)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 244)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(240, 24)
        '
        'PnlDetail
        '
        Me.PnlDetail.Controls.Add(Me.LnkLocationValue)
        Me.PnlDetail.Controls.Add(Me.BtnSelectLocation)
        Me.PnlDetail.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlDetail.Location = New System.Drawing.Point(0, 0)
        Me.PnlDetail.Name = "PnlDetail"
        Me.PnlDetail.Size = New System.Drawing.Size(240, 24)
        '
        'LnkLocationValue
        '
        Me.LnkLocationValue.Location = New System.Drawing.Point(5, 2)
        Me.LnkLocationValue.Name = "LnkLocationValue"
        Me.LnkLocationValue.Size = New System.Drawing.Size(196, 20)
        Me.LnkLocationValue.TabIndex = 15
        Me.LnkLocationValue.TabStop = False
        '
        'BtnSelectLocation
        '
        Me.BtnSelectLocation.Location = New System.Drawing.Point(210, 2)
        Me.BtnSelectLocation.Name = "BtnSelectLocation"
        Me.BtnSelectLocation.Size = New System.Drawing.Size(30, 20)
        Me.BtnSelectLocation.TabIndex = 13
        Me.BtnSelectLocation.Text = "..."
        '
        'PnlQueryLpn
        '
        Me.PnlQueryLpn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlQueryLpn.Location = New System.Drawing.Point(0, 30)
        Me.PnlQueryLpn.Name = "PnlQueryLpn"
        Me.PnlQueryLpn.Size = New System.Drawing.Size(240, 214)
        '
        'PutawayRsTaskFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.PnlQueryLpn)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelSuperior)
        Me.Menu = Me.mainMenu1
        Me.Name = "PutawayRsTaskFrm"
        Me.Text = "PutawayManualFrm"
        Me.PanelSuperior.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.PnlDetail.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents MainMenu2 As System.Windows.Forms.MainMenu
    Friend WithEvents MIBackForm As System.Windows.Forms.MenuItem
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelSuperior As System.Windows.Forms.Panel
    Friend WithEvents LblCurrentUser As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PnlQueryLpn As System.Windows.Forms.Panel
    Friend WithEvents MitPutaway As System.Windows.Forms.MenuItem
    Friend WithEvents PnlDetail As System.Windows.Forms.Panel
    Friend WithEvents BtnSelectLocation As System.Windows.Forms.Button
    Friend WithEvents LnkLocationValue As System.Windows.Forms.LinkLabel

End Class
