<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RelocateLpnFrm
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RelocateLpnFrm))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MenuItem5 = New System.Windows.Forms.MenuItem()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabLpnSrc = New System.Windows.Forms.TabPage()
        Me.TabLocationDst = New System.Windows.Forms.TabPage()
        Me.PnlFotter = New System.Windows.Forms.Panel()
        Me.BtnRelocation = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.LblCurrentUser = New System.Windows.Forms.Label()
        Me.MainMenu2 = New System.Windows.Forms.MainMenu()
        Me.MIBackForm = New System.Windows.Forms.MenuItem()
        Me.PanelSuperior = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.PnlFotter.SuspendLayout()
        Me.PanelSuperior.SuspendLayout()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MenuItem5)
        '
        'MenuItem5
        '
        Me.MenuItem5.Text = "Atras"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabLpnSrc)
        Me.TabControl1.Controls.Add(Me.TabLocationDst)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 30)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(240, 216)
        Me.TabControl1.TabIndex = 9
        '
        'TabLpnSrc
        '
        Me.TabLpnSrc.Location = New System.Drawing.Point(0, 0)
        Me.TabLpnSrc.Name = "TabLpnSrc"
        Me.TabLpnSrc.Size = New System.Drawing.Size(240, 193)
        Me.TabLpnSrc.Text = "Lpn [PL104114]"
        '
        'TabLocationDst
        '
        Me.TabLocationDst.Location = New System.Drawing.Point(0, 0)
        Me.TabLocationDst.Name = "TabLocationDst"
        Me.TabLocationDst.Size = New System.Drawing.Size(240, 193)
        Me.TabLocationDst.Text = "Loc. Muelle de Entrada"
        '
        'PnlFotter
        '
        Me.PnlFotter.Controls.Add(Me.BtnRelocation)
        Me.PnlFotter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlFotter.Location = New System.Drawing.Point(0, 246)
        Me.PnlFotter.Name = "PnlFotter"
        Me.PnlFotter.Size = New System.Drawing.Size(240, 22)
        '
        'BtnRelocation
        '
        Me.BtnRelocation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnRelocation.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.BtnRelocation.Location = New System.Drawing.Point(0, 0)
        Me.BtnRelocation.Name = "BtnRelocation"
        Me.BtnRelocation.Size = New System.Drawing.Size(240, 22)
        Me.BtnRelocation.TabIndex = 4
        Me.BtnRelocation.Text = "RELOCATE"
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
        Me.PanelSuperior.Size = New System.Drawing.Size(240, 30)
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
        'RelocateLpnFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.PnlFotter)
        Me.Controls.Add(Me.PanelSuperior)
        Me.KeyPreview = True
        Me.Menu = Me.mainMenu1
        Me.Name = "RelocateLpnFrm"
        Me.Text = "RelocateLpnForm"
        Me.TabControl1.ResumeLayout(False)
        Me.PnlFotter.ResumeLayout(False)
        Me.PanelSuperior.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabLpnSrc As System.Windows.Forms.TabPage
    Friend WithEvents TabLocationDst As System.Windows.Forms.TabPage
    Friend WithEvents PnlFotter As System.Windows.Forms.Panel
    Friend WithEvents BtnRelocation As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents LblCurrentUser As System.Windows.Forms.Label
    Private WithEvents MainMenu2 As System.Windows.Forms.MainMenu
    Friend WithEvents MIBackForm As System.Windows.Forms.MenuItem
    Friend WithEvents PanelSuperior As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
End Class
