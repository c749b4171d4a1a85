<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ScanItemCodesFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ScanItemCodesFrm))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.PanelSuperior = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.LblTitle = New System.Windows.Forms.Label
        Me.LblCurrentUser = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.PnlCommands = New System.Windows.Forms.Panel
        Me.BtnOk = New System.Windows.Forms.Button
        Me.BtnCancel = New System.Windows.Forms.Button
        Me.PnlEnter = New System.Windows.Forms.Panel
        Me.TxtCodeReader = New System.Windows.Forms.TextBox
        Me.LblCodeReader = New System.Windows.Forms.Label
        Me.PnlBody = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.LblStatus = New System.Windows.Forms.Label
        Me.ContextMenuListView = New System.Windows.Forms.ContextMenu
        Me.MIRemove = New System.Windows.Forms.MenuItem
        Me.PanelSuperior.SuspendLayout()
        Me.PnlCommands.SuspendLayout()
        Me.PnlEnter.SuspendLayout()
        Me.PnlBody.SuspendLayout()
        Me.Panel1.SuspendLayout()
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
        Me.LblTitle.Size = New System.Drawing.Size(238, 15)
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
        'PnlCommands
        '
        Me.PnlCommands.Controls.Add(Me.BtnOk)
        Me.PnlCommands.Controls.Add(Me.BtnCancel)
        Me.PnlCommands.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlCommands.Location = New System.Drawing.Point(0, 87)
        Me.PnlCommands.Name = "PnlCommands"
        Me.PnlCommands.Size = New System.Drawing.Size(240, 33)
        '
        'BtnOk
        '
        Me.BtnOk.Enabled = True
        Me.BtnOk.Location = New System.Drawing.Point(32, 6)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(72, 20)
        Me.BtnOk.TabIndex = 9
        Me.BtnOk.Text = "OK"
        '
        'BtnCancel
        '
        Me.BtnCancel.Enabled = True
        Me.BtnCancel.Location = New System.Drawing.Point(135, 6)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(72, 20)
        Me.BtnCancel.TabIndex = 10
        Me.BtnCancel.Text = "CANCEL"
        '
        'PnlEnter
        '
        Me.PnlEnter.Controls.Add(Me.TxtCodeReader)
        Me.PnlEnter.Controls.Add(Me.LblCodeReader)
        Me.PnlEnter.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlEnter.Location = New System.Drawing.Point(0, 30)
        Me.PnlEnter.Name = "PnlEnter"
        Me.PnlEnter.Size = New System.Drawing.Size(240, 30)
        '
        'TxtCodeReader
        '
        Me.TxtCodeReader.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.TxtCodeReader.Location = New System.Drawing.Point(75, 3)
        Me.TxtCodeReader.Name = "TxtCodeReader"
        Me.TxtCodeReader.Size = New System.Drawing.Size(165, 30)
        Me.TxtCodeReader.TabIndex = 4
        '
        'LblCodeReader
        '
        Me.LblCodeReader.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LblCodeReader.Location = New System.Drawing.Point(0, 3)
        Me.LblCodeReader.Name = "LblCodeReader"
        Me.LblCodeReader.Size = New System.Drawing.Size(69, 24)
        Me.LblCodeReader.Text = "Codigo"
        Me.LblCodeReader.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlBody
        '
        Me.PnlBody.Controls.Add(Me.Panel1)
        Me.PnlBody.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlBody.Location = New System.Drawing.Point(0, 60)
        Me.PnlBody.Name = "PnlBody"
        Me.PnlBody.Size = New System.Drawing.Size(240, 27)
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.LblStatus)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(240, 26)
        '
        'LblStatus
        '
        Me.LblStatus.Location = New System.Drawing.Point(4, 3)
        Me.LblStatus.Name = "LblStatus"
        Me.LblStatus.Size = New System.Drawing.Size(236, 20)
        Me.LblStatus.Text = "0 RECORD(S)"
        '
        'ContextMenuListView
        '
        Me.ContextMenuListView.MenuItems.Add(Me.MIRemove)
        '
        'MIRemove
        '
        Me.MIRemove.Text = "REMOVE"
        '
        'ScanItemCodesFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(131.0!, 131.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 266)
        Me.Controls.Add(Me.PnlCommands)
        Me.Controls.Add(Me.PnlBody)
        Me.Controls.Add(Me.PnlEnter)
        Me.Controls.Add(Me.PanelSuperior)
        Me.Menu = Me.mainMenu1
        Me.Name = "ScanItemCodesFrm"
        Me.Text = "AppName"
        Me.PanelSuperior.ResumeLayout(False)
        Me.PnlCommands.ResumeLayout(False)
        Me.PnlEnter.ResumeLayout(False)
        Me.PnlBody.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelSuperior As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents LblCurrentUser As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PnlCommands As System.Windows.Forms.Panel
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents PnlEnter As System.Windows.Forms.Panel
    Friend WithEvents TxtCodeReader As System.Windows.Forms.TextBox
    Friend WithEvents LblCodeReader As System.Windows.Forms.Label
    Friend WithEvents PnlBody As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LblStatus As System.Windows.Forms.Label
    Friend WithEvents ContextMenuListView As System.Windows.Forms.ContextMenu
    Friend WithEvents MIRemove As System.Windows.Forms.MenuItem
End Class
