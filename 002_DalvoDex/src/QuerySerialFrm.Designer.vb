<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class QuerySerialFrm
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
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.MIBackForm = New System.Windows.Forms.MenuItem
        Me.PanelSuperior = New System.Windows.Forms.Panel
        Me.LblTitle = New System.Windows.Forms.Label
        Me.LblCurrentUser = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.PanelTop = New System.Windows.Forms.Panel
        Me.LblSerial = New System.Windows.Forms.Label
        Me.TxtSerial = New System.Windows.Forms.TextBox
        Me.dtgResultado = New System.Windows.Forms.DataGrid
        Me.PnlNavigator = New System.Windows.Forms.Panel
        Me.LblRange = New System.Windows.Forms.Label
        Me.PanelSuperior.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        Me.PnlNavigator.SuspendLayout()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MIBackForm)
        '
        'MIBackForm
        '
        Me.MIBackForm.Text = "Atras"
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
        Me.PanelSuperior.Size = New System.Drawing.Size(240, 30)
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
        'PanelTop
        '
        Me.PanelTop.Controls.Add(Me.LblSerial)
        Me.PanelTop.Controls.Add(Me.TxtSerial)
        Me.PanelTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTop.Location = New System.Drawing.Point(0, 30)
        Me.PanelTop.Name = "PanelTop"
        Me.PanelTop.Size = New System.Drawing.Size(240, 26)
        '
        'LblSerial
        '
        Me.LblSerial.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblSerial.Location = New System.Drawing.Point(3, 5)
        Me.LblSerial.Name = "LblSerial"
        Me.LblSerial.Size = New System.Drawing.Size(50, 16)
        Me.LblSerial.Text = "Serie:"
        '
        'TxtSerial
        '
        Me.TxtSerial.Location = New System.Drawing.Point(55, 2)
        Me.TxtSerial.Name = "TxtSerial"
        Me.TxtSerial.Size = New System.Drawing.Size(182, 21)
        Me.TxtSerial.TabIndex = 0
        '
        'dtgResultado
        '
        Me.dtgResultado.BackgroundColor = System.Drawing.Color.White
        Me.dtgResultado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgResultado.Location = New System.Drawing.Point(0, 56)
        Me.dtgResultado.Name = "dtgResultado"
        Me.dtgResultado.RowHeadersVisible = False
        Me.dtgResultado.Size = New System.Drawing.Size(240, 192)
        Me.dtgResultado.TabIndex = 1
        '
        'PnlNavigator
        '
        Me.PnlNavigator.Controls.Add(Me.LblRange)
        Me.PnlNavigator.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlNavigator.Location = New System.Drawing.Point(0, 248)
        Me.PnlNavigator.Name = "PnlNavigator"
        Me.PnlNavigator.Size = New System.Drawing.Size(240, 20)
        '
        'LblRange
        '
        Me.LblRange.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRange.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblRange.Name = "LblRange"
        Me.LblRange.Text = "0 - 0 de 0"
        Me.LblRange.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'QuerySerialFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.dtgResultado)
        Me.Controls.Add(Me.PnlNavigator)
        Me.Controls.Add(Me.PanelTop)
        Me.Controls.Add(Me.PanelSuperior)
        Me.KeyPreview = True
        Me.Menu = Me.mainMenu1
        Me.Name = "QuerySerialFrm"
        Me.Text = "AppName"
        Me.PanelSuperior.ResumeLayout(False)
        Me.PanelTop.ResumeLayout(False)
        Me.PnlNavigator.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelSuperior As System.Windows.Forms.Panel
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents LblCurrentUser As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents MIBackForm As System.Windows.Forms.MenuItem
    Friend WithEvents PanelTop As System.Windows.Forms.Panel
    Friend WithEvents LblSerial As System.Windows.Forms.Label
    Friend WithEvents TxtSerial As System.Windows.Forms.TextBox
    Friend WithEvents dtgResultado As System.Windows.Forms.DataGrid
    Friend WithEvents PnlNavigator As System.Windows.Forms.Panel
    Friend WithEvents LblRange As System.Windows.Forms.Label
End Class
