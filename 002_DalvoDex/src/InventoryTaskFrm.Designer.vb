<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InventoryTaskFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InventoryTaskFrm))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.MitBackForm = New System.Windows.Forms.MenuItem
        Me.PanelSuperior = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.LblTitle = New System.Windows.Forms.Label
        Me.LblCurrentUser = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.PnlLpn = New System.Windows.Forms.Panel
        Me.DataGrid1 = New System.Windows.Forms.DataGrid
        Me.PnlLpnNavigator = New System.Windows.Forms.Panel
        Me.BtnAdd = New System.Windows.Forms.Button
        Me.LblRangeLpn = New System.Windows.Forms.Label
        Me.PnlTaskLinesNavigator = New System.Windows.Forms.Panel
        Me.LblTaskLocation = New System.Windows.Forms.Label
        Me.LblTaskLocationNavigator = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.BtnPreviousLine = New System.Windows.Forms.Button
        Me.BtnNextLine = New System.Windows.Forms.Button
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.MitDeleteCount = New System.Windows.Forms.MenuItem
        Me.PanelSuperior.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PnlLpn.SuspendLayout()
        Me.PnlLpnNavigator.SuspendLayout()
        Me.PnlTaskLinesNavigator.SuspendLayout()
        Me.Panel4.SuspendLayout()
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
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.PnlLpn)
        Me.Panel1.Controls.Add(Me.PnlTaskLinesNavigator)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 30)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(240, 238)
        '
        'PnlLpn
        '
        Me.PnlLpn.Controls.Add(Me.DataGrid1)
        Me.PnlLpn.Controls.Add(Me.PnlLpnNavigator)
        Me.PnlLpn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlLpn.Location = New System.Drawing.Point(0, 28)
        Me.PnlLpn.Name = "PnlLpn"
        Me.PnlLpn.Size = New System.Drawing.Size(240, 210)
        '
        'DataGrid1
        '
        Me.DataGrid1.BackgroundColor = System.Drawing.Color.White
        Me.DataGrid1.ContextMenu = Me.ContextMenu1
        Me.DataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGrid1.Location = New System.Drawing.Point(0, 0)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.Size = New System.Drawing.Size(240, 177)
        Me.DataGrid1.TabIndex = 2
        '
        'PnlLpnNavigator
        '
        Me.PnlLpnNavigator.Controls.Add(Me.BtnAdd)
        Me.PnlLpnNavigator.Controls.Add(Me.LblRangeLpn)
        Me.PnlLpnNavigator.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlLpnNavigator.Location = New System.Drawing.Point(0, 177)
        Me.PnlLpnNavigator.Name = "PnlLpnNavigator"
        Me.PnlLpnNavigator.Size = New System.Drawing.Size(240, 33)
        '
        'BtnAdd
        '
        Me.BtnAdd.Location = New System.Drawing.Point(158, 6)
        Me.BtnAdd.Name = "BtnAdd"
        Me.BtnAdd.Size = New System.Drawing.Size(80, 24)
        Me.BtnAdd.TabIndex = 7
        Me.BtnAdd.Text = "Adicionar"
        '
        'LblRangeLpn
        '
        Me.LblRangeLpn.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LblRangeLpn.ForeColor = System.Drawing.Color.Gray
        Me.LblRangeLpn.Location = New System.Drawing.Point(0, 7)
        Me.LblRangeLpn.Name = "LblRangeLpn"
        Me.LblRangeLpn.Size = New System.Drawing.Size(141, 24)
        '
        'PnlTaskLinesNavigator
        '
        Me.PnlTaskLinesNavigator.Controls.Add(Me.LblTaskLocation)
        Me.PnlTaskLinesNavigator.Controls.Add(Me.LblTaskLocationNavigator)
        Me.PnlTaskLinesNavigator.Controls.Add(Me.Panel4)
        Me.PnlTaskLinesNavigator.Controls.Add(Me.BtnNextLine)
        Me.PnlTaskLinesNavigator.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlTaskLinesNavigator.Location = New System.Drawing.Point(0, 0)
        Me.PnlTaskLinesNavigator.Name = "PnlTaskLinesNavigator"
        Me.PnlTaskLinesNavigator.Size = New System.Drawing.Size(240, 28)
        '
        'LblTaskLocation
        '
        Me.LblTaskLocation.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblTaskLocation.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LblTaskLocation.ForeColor = System.Drawing.Color.Red
        Me.LblTaskLocation.Location = New System.Drawing.Point(30, 0)
        Me.LblTaskLocation.Name = "LblTaskLocation"
        Me.LblTaskLocation.Size = New System.Drawing.Size(180, 13)
        Me.LblTaskLocation.Text = "PA-10-30-2"
        Me.LblTaskLocation.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblTaskLocationNavigator
        '
        Me.LblTaskLocationNavigator.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LblTaskLocationNavigator.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LblTaskLocationNavigator.ForeColor = System.Drawing.Color.Gray
        Me.LblTaskLocationNavigator.Location = New System.Drawing.Point(30, 12)
        Me.LblTaskLocationNavigator.Name = "LblTaskLocationNavigator"
        Me.LblTaskLocationNavigator.Size = New System.Drawing.Size(180, 16)
        Me.LblTaskLocationNavigator.Text = "1 de 10"
        Me.LblTaskLocationNavigator.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.BtnPreviousLine)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(30, 28)
        '
        'BtnPreviousLine
        '
        Me.BtnPreviousLine.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnPreviousLine.Enabled = False
        Me.BtnPreviousLine.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold)
        Me.BtnPreviousLine.Location = New System.Drawing.Point(0, 0)
        Me.BtnPreviousLine.Name = "BtnPreviousLine"
        Me.BtnPreviousLine.Size = New System.Drawing.Size(30, 28)
        Me.BtnPreviousLine.TabIndex = 26
        Me.BtnPreviousLine.Text = "<"
        '
        'BtnNextLine
        '
        Me.BtnNextLine.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnNextLine.Enabled = False
        Me.BtnNextLine.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold)
        Me.BtnNextLine.Location = New System.Drawing.Point(210, 0)
        Me.BtnNextLine.Name = "BtnNextLine"
        Me.BtnNextLine.Size = New System.Drawing.Size(30, 28)
        Me.BtnNextLine.TabIndex = 24
        Me.BtnNextLine.Text = ">"
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.Add(Me.MitDeleteCount)
        '
        'MitDeleteCount
        '
        Me.MitDeleteCount.Text = "Eliminar"
        '
        'InventoryTaskFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelSuperior)
        Me.Menu = Me.mainMenu1
        Me.Name = "InventoryTaskFrm"
        Me.Text = "InventoryTask"
        Me.PanelSuperior.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.PnlLpn.ResumeLayout(False)
        Me.PnlLpnNavigator.ResumeLayout(False)
        Me.PnlTaskLinesNavigator.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelSuperior As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents LblCurrentUser As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents MitBackForm As System.Windows.Forms.MenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PnlTaskLinesNavigator As System.Windows.Forms.Panel
    Friend WithEvents LblTaskLocation As System.Windows.Forms.Label
    Friend WithEvents LblTaskLocationNavigator As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents BtnNextLine As System.Windows.Forms.Button
    Friend WithEvents BtnPreviousLine As System.Windows.Forms.Button
    Friend WithEvents PnlLpn As System.Windows.Forms.Panel
    Friend WithEvents PnlLpnNavigator As System.Windows.Forms.Panel
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents LblRangeLpn As System.Windows.Forms.Label
    Friend WithEvents BtnAdd As System.Windows.Forms.Button
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MitDeleteCount As System.Windows.Forms.MenuItem
End Class
