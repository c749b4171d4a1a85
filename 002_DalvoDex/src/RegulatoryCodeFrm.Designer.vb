<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RegulatoryCodeFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RegulatoryCodeFrm))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MitMainMenu = New System.Windows.Forms.MenuItem()
        Me.MitFinalizarTarea = New System.Windows.Forms.MenuItem()
        Me.MitCerrarLpn = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.MitAtras = New System.Windows.Forms.MenuItem()
        Me.MitAceptar = New System.Windows.Forms.MenuItem()
        Me.PanelSuperior = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.LblCurrentUser = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PnlDetail = New System.Windows.Forms.Panel()
        Me.pnlTask = New System.Windows.Forms.Panel()
        Me.PnlLpn = New System.Windows.Forms.Panel()
        Me.BtnCodigoClear = New System.Windows.Forms.Button()
        Me.TxtCodigo = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PnlTaskLinesNavigator = New System.Windows.Forms.Panel()
        Me.LblTaskId = New System.Windows.Forms.Label()
        Me.LblTaskNavigator = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.BtnPreviousLine = New System.Windows.Forms.Button()
        Me.BtnNextLine = New System.Windows.Forms.Button()
        Me.pnlRegulatory = New System.Windows.Forms.Panel()
        Me.PanelSuperior.SuspendLayout()
        Me.PnlDetail.SuspendLayout()
        Me.pnlTask.SuspendLayout()
        Me.PnlLpn.SuspendLayout()
        Me.PnlTaskLinesNavigator.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MitMainMenu)
        Me.mainMenu1.MenuItems.Add(Me.MitAceptar)
        '
        'MitMainMenu
        '
        Me.MitMainMenu.MenuItems.Add(Me.MitFinalizarTarea)
        Me.MitMainMenu.MenuItems.Add(Me.MitCerrarLpn)
        Me.MitMainMenu.MenuItems.Add(Me.MenuItem2)
        Me.MitMainMenu.MenuItems.Add(Me.MitAtras)
        Me.MitMainMenu.Text = "    Menu    "
        '
        'MitFinalizarTarea
        '
        Me.MitFinalizarTarea.Text = "Finalizar Tarea"
        '
        'MitCerrarLpn
        '
        Me.MitCerrarLpn.Text = "Cerrar Lpn"
        '
        'MenuItem2
        '
        Me.MenuItem2.Text = "-"
        '
        'MitAtras
        '
        Me.MitAtras.Text = "Atras"
        '
        'MitAceptar
        '
        Me.MitAceptar.Text = "    Aceptar    "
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
        'PnlDetail
        '
        Me.PnlDetail.AutoScroll = True
        Me.PnlDetail.Controls.Add(Me.pnlTask)
        Me.PnlDetail.Controls.Add(Me.PnlLpn)
        Me.PnlDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlDetail.Location = New System.Drawing.Point(0, 30)
        Me.PnlDetail.Name = "PnlDetail"
        Me.PnlDetail.Size = New System.Drawing.Size(240, 238)
        '
        'pnlTask
        '
        Me.pnlTask.Controls.Add(Me.pnlRegulatory)
        Me.pnlTask.Controls.Add(Me.PnlTaskLinesNavigator)
        Me.pnlTask.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlTask.Location = New System.Drawing.Point(0, 27)
        Me.pnlTask.Name = "pnlTask"
        Me.pnlTask.Size = New System.Drawing.Size(240, 211)
        '
        'PnlLpn
        '
        Me.PnlLpn.Controls.Add(Me.BtnCodigoClear)
        Me.PnlLpn.Controls.Add(Me.TxtCodigo)
        Me.PnlLpn.Controls.Add(Me.Label2)
        Me.PnlLpn.Controls.Add(Me.Panel1)
        Me.PnlLpn.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlLpn.Location = New System.Drawing.Point(0, 0)
        Me.PnlLpn.Name = "PnlLpn"
        Me.PnlLpn.Size = New System.Drawing.Size(240, 27)
        '
        'BtnCodigoClear
        '
        Me.BtnCodigoClear.BackColor = System.Drawing.Color.Transparent
        Me.BtnCodigoClear.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.BtnCodigoClear.Location = New System.Drawing.Point(218, 3)
        Me.BtnCodigoClear.Name = "BtnCodigoClear"
        Me.BtnCodigoClear.Size = New System.Drawing.Size(20, 20)
        Me.BtnCodigoClear.TabIndex = 13
        Me.BtnCodigoClear.Text = "x"
        '
        'TxtCodigo
        '
        Me.TxtCodigo.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TxtCodigo.Location = New System.Drawing.Point(80, 3)
        Me.TxtCodigo.Name = "TxtCodigo"
        Me.TxtCodigo.Size = New System.Drawing.Size(136, 19)
        Me.TxtCodigo.TabIndex = 2
        Me.TxtCodigo.Text = "(370)060(240)76223003914300(10)CC18911262"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label2.Location = New System.Drawing.Point(11, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 16)
        Me.Label2.Text = "Código:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Location = New System.Drawing.Point(0, 24)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(240, 1)
        '
        'PnlTaskLinesNavigator
        '
        Me.PnlTaskLinesNavigator.Controls.Add(Me.LblTaskId)
        Me.PnlTaskLinesNavigator.Controls.Add(Me.LblTaskNavigator)
        Me.PnlTaskLinesNavigator.Controls.Add(Me.Panel4)
        Me.PnlTaskLinesNavigator.Controls.Add(Me.BtnNextLine)
        Me.PnlTaskLinesNavigator.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlTaskLinesNavigator.Location = New System.Drawing.Point(0, 0)
        Me.PnlTaskLinesNavigator.Name = "PnlTaskLinesNavigator"
        Me.PnlTaskLinesNavigator.Size = New System.Drawing.Size(240, 28)
        '
        'LblTaskId
        '
        Me.LblTaskId.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblTaskId.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LblTaskId.ForeColor = System.Drawing.Color.Red
        Me.LblTaskId.Location = New System.Drawing.Point(30, 0)
        Me.LblTaskId.Name = "LblTaskId"
        Me.LblTaskId.Size = New System.Drawing.Size(180, 13)
        Me.LblTaskId.Text = "546789"
        Me.LblTaskId.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblTaskNavigator
        '
        Me.LblTaskNavigator.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LblTaskNavigator.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LblTaskNavigator.ForeColor = System.Drawing.Color.Gray
        Me.LblTaskNavigator.Location = New System.Drawing.Point(30, 12)
        Me.LblTaskNavigator.Name = "LblTaskNavigator"
        Me.LblTaskNavigator.Size = New System.Drawing.Size(180, 16)
        Me.LblTaskNavigator.Text = "1 de 10"
        Me.LblTaskNavigator.TextAlign = System.Drawing.ContentAlignment.TopCenter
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
        Me.BtnPreviousLine.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnPreviousLine.Enabled = False
        Me.BtnPreviousLine.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold)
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
        'pnlRegulatory
        '
        Me.pnlRegulatory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlRegulatory.Location = New System.Drawing.Point(0, 28)
        Me.pnlRegulatory.Name = "pnlRegulatory"
        Me.pnlRegulatory.Size = New System.Drawing.Size(240, 183)
        '
        'RegulatoryCodeFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.PnlDetail)
        Me.Controls.Add(Me.PanelSuperior)
        Me.Menu = Me.mainMenu1
        Me.Name = "RegulatoryCodeFrm"
        Me.Text = "AppName"
        Me.PanelSuperior.ResumeLayout(False)
        Me.PnlDetail.ResumeLayout(False)
        Me.pnlTask.ResumeLayout(False)
        Me.PnlLpn.ResumeLayout(False)
        Me.PnlTaskLinesNavigator.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelSuperior As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents LblCurrentUser As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PnlDetail As System.Windows.Forms.Panel
    Friend WithEvents MitMainMenu As System.Windows.Forms.MenuItem
    Friend WithEvents MitAceptar As System.Windows.Forms.MenuItem
    Friend WithEvents MitAtras As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MitFinalizarTarea As System.Windows.Forms.MenuItem
    Friend WithEvents MitCerrarLpn As System.Windows.Forms.MenuItem
    Friend WithEvents PnlLpn As System.Windows.Forms.Panel
    Friend WithEvents BtnCodigoClear As System.Windows.Forms.Button
    Friend WithEvents TxtCodigo As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnlTask As System.Windows.Forms.Panel
    Friend WithEvents PnlTaskLinesNavigator As System.Windows.Forms.Panel
    Friend WithEvents LblTaskId As System.Windows.Forms.Label
    Friend WithEvents LblTaskNavigator As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents BtnPreviousLine As System.Windows.Forms.Button
    Friend WithEvents BtnNextLine As System.Windows.Forms.Button
    Friend WithEvents pnlRegulatory As System.Windows.Forms.Panel
End Class
