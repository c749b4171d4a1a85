<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TransferLpnsFrm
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TransferLpnsFrm))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.MIBackForm = New System.Windows.Forms.MenuItem
        Me.MitAceptar = New System.Windows.Forms.MenuItem
        Me.PanelSuperior = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.LblTitle = New System.Windows.Forms.Label
        Me.LblCurrentUser = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.txtCantidad = New System.Windows.Forms.TextBox
        Me.bsResultado = New System.Windows.Forms.BindingSource(Me.components)
        Me.dtgResultado = New System.Windows.Forms.DataGrid
        Me.dsConsulta = New DalvoDex.ConsultaDataSet
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.PnlDstHead = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.BtnInterfaceDst = New System.Windows.Forms.Button
        Me.LblLpnStatusDst = New System.Windows.Forms.Label
        Me.LblLpnLocationDst = New System.Windows.Forms.Label
        Me.TxtLpnDst = New System.Windows.Forms.TextBox
        Me.LblDestination = New System.Windows.Forms.Label
        Me.PanelSuperior.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.bsResultado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.PnlDstHead.SuspendLayout()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MIBackForm)
        Me.mainMenu1.MenuItems.Add(Me.MitAceptar)
        '
        'MIBackForm
        '
        Me.MIBackForm.Text = "Atras"
        '
        'MitAceptar
        '
        Me.MitAceptar.Text = "Aceptar"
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
        Me.Panel1.Controls.Add(Me.txtCantidad)
        Me.Panel1.Controls.Add(Me.dtgResultado)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 30)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(240, 193)
        '
        'txtCantidad
        '
        Me.txtCantidad.Location = New System.Drawing.Point(16, 37)
        Me.txtCantidad.Name = "txtCantidad"
        Me.txtCantidad.Size = New System.Drawing.Size(70, 21)
        Me.txtCantidad.TabIndex = 19
        Me.txtCantidad.Visible = False
        '
        'bsResultado
        '
        Me.bsResultado.DataMember = "materiales"
        Me.bsResultado.DataSource = Me.dsConsulta
        '
        'dtgResultado
        '
        Me.dtgResultado.BackgroundColor = System.Drawing.Color.White
        Me.dtgResultado.DataSource = Me.bsResultado
        Me.dtgResultado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgResultado.Location = New System.Drawing.Point(0, 0)
        Me.dtgResultado.Name = "dtgResultado"
        Me.dtgResultado.RowHeadersVisible = False
        Me.dtgResultado.Size = New System.Drawing.Size(240, 193)
        Me.dtgResultado.TabIndex = 1
        '
        'dsConsulta
        '
        Me.dsConsulta.DataSetName = "ConsultaDataSet"
        Me.dsConsulta.Prefix = ""
        Me.dsConsulta.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.PnlDstHead)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 223)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(240, 45)
        '
        'PnlDstHead
        '
        Me.PnlDstHead.Controls.Add(Me.Label1)
        Me.PnlDstHead.Controls.Add(Me.BtnInterfaceDst)
        Me.PnlDstHead.Controls.Add(Me.LblLpnStatusDst)
        Me.PnlDstHead.Controls.Add(Me.LblLpnLocationDst)
        Me.PnlDstHead.Controls.Add(Me.TxtLpnDst)
        Me.PnlDstHead.Controls.Add(Me.LblDestination)
        Me.PnlDstHead.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlDstHead.Location = New System.Drawing.Point(0, 0)
        Me.PnlDstHead.Name = "PnlDstHead"
        Me.PnlDstHead.Size = New System.Drawing.Size(240, 42)
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Black
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(0, 41)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(240, 1)
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'BtnInterfaceDst
        '
        Me.BtnInterfaceDst.BackColor = System.Drawing.Color.DodgerBlue
        Me.BtnInterfaceDst.Location = New System.Drawing.Point(207, 20)
        Me.BtnInterfaceDst.Name = "BtnInterfaceDst"
        Me.BtnInterfaceDst.Size = New System.Drawing.Size(30, 20)
        Me.BtnInterfaceDst.TabIndex = 12
        Me.BtnInterfaceDst.Visible = False
        '
        'LblLpnStatusDst
        '
        Me.LblLpnStatusDst.BackColor = System.Drawing.Color.Silver
        Me.LblLpnStatusDst.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblLpnStatusDst.Location = New System.Drawing.Point(117, 4)
        Me.LblLpnStatusDst.Name = "LblLpnStatusDst"
        Me.LblLpnStatusDst.Size = New System.Drawing.Size(118, 14)
        '
        'LblLpnLocationDst
        '
        Me.LblLpnLocationDst.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblLpnLocationDst.Location = New System.Drawing.Point(3, 22)
        Me.LblLpnLocationDst.Name = "LblLpnLocationDst"
        Me.LblLpnLocationDst.Size = New System.Drawing.Size(198, 15)
        Me.LblLpnLocationDst.Tag = ""
        '
        'TxtLpnDst
        '
        Me.TxtLpnDst.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TxtLpnDst.Location = New System.Drawing.Point(46, 2)
        Me.TxtLpnDst.MaxLength = 32
        Me.TxtLpnDst.Name = "TxtLpnDst"
        Me.TxtLpnDst.Size = New System.Drawing.Size(68, 19)
        Me.TxtLpnDst.TabIndex = 2
        '
        'LblDestination
        '
        Me.LblDestination.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblDestination.Location = New System.Drawing.Point(3, 2)
        Me.LblDestination.Name = "LblDestination"
        Me.LblDestination.Size = New System.Drawing.Size(40, 17)
        Me.LblDestination.Text = "DEST."
        Me.LblDestination.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'RelocateLpnsFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelSuperior)
        Me.KeyPreview = True
        Me.Menu = Me.mainMenu1
        Me.Name = "RelocateLpnsFrm"
        Me.Text = "InventoryTask"
        Me.PanelSuperior.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.bsResultado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.PnlDstHead.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelSuperior As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents LblCurrentUser As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents MitAceptar As System.Windows.Forms.MenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Private WithEvents bsResultado As System.Windows.Forms.BindingSource
    Friend WithEvents dsConsulta As DalvoDex.ConsultaDataSet
    Private WithEvents dtgResultado As System.Windows.Forms.DataGrid
    Friend WithEvents MIBackForm As System.Windows.Forms.MenuItem
    Friend WithEvents PnlDstHead As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnInterfaceDst As System.Windows.Forms.Button
    Friend WithEvents LblLpnStatusDst As System.Windows.Forms.Label
    Friend WithEvents LblLpnLocationDst As System.Windows.Forms.Label
    Friend WithEvents TxtLpnDst As System.Windows.Forms.TextBox
    Friend WithEvents LblDestination As System.Windows.Forms.Label
    Friend WithEvents txtCantidad As System.Windows.Forms.TextBox
End Class
