<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PickingOrderViewFrm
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
        Me.mainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MIBackForm = New System.Windows.Forms.MenuItem()
        Me.MitAlistar = New System.Windows.Forms.MenuItem()
        Me.MitManual = New System.Windows.Forms.MenuItem()
        Me.MitEstrategia = New System.Windows.Forms.MenuItem()
        Me.MitVer = New System.Windows.Forms.MenuItem()
        Me.dsConsulta = New DalvoDex.ConsultaDataSet()
        Me.PanelSuperior = New System.Windows.Forms.Panel()
        Me.lblPorcent = New System.Windows.Forms.Label()
        Me.lblCountOrder = New System.Windows.Forms.Label()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.LblCurrentUser = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblPedido = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lvItems = New System.Windows.Forms.ListView()
        Me.ColumnX = New System.Windows.Forms.ColumnHeader()
        Me.ColumnOboId = New System.Windows.Forms.ColumnHeader()
        Me.ColumnOolId = New System.Windows.Forms.ColumnHeader()
        Me.ColumnItemId = New System.Windows.Forms.ColumnHeader()
        Me.ColumnSku = New System.Windows.Forms.ColumnHeader()
        Me.ColumnDescripcion = New System.Windows.Forms.ColumnHeader()
        Me.ColumnUnidades = New System.Windows.Forms.ColumnHeader()
        Me.ColumnAlistadas = New System.Windows.Forms.ColumnHeader()
        Me.ColumnUdm = New System.Windows.Forms.ColumnHeader()
        CType(Me.dsConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSuperior.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MIBackForm)
        Me.mainMenu1.MenuItems.Add(Me.MitAlistar)
        '
        'MIBackForm
        '
        Me.MIBackForm.Text = "Atras"
        '
        'MitAlistar
        '
        Me.MitAlistar.MenuItems.Add(Me.MitManual)
        Me.MitAlistar.MenuItems.Add(Me.MitEstrategia)
        Me.MitAlistar.MenuItems.Add(Me.MitVer)
        Me.MitAlistar.Text = "Alistar"
        '
        'MitManual
        '
        Me.MitManual.Text = "Manual"
        '
        'MitEstrategia
        '
        Me.MitEstrategia.Text = "Por estrategia"
        '
        'MitVer
        '
        Me.MitVer.Text = "Ver / Deshacer"
        '
        'dsConsulta
        '
        Me.dsConsulta.DataSetName = "ConsultaDataSet"
        Me.dsConsulta.Prefix = ""
        Me.dsConsulta.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'PanelSuperior
        '
        Me.PanelSuperior.BackColor = System.Drawing.Color.White
        Me.PanelSuperior.Controls.Add(Me.lblPorcent)
        Me.PanelSuperior.Controls.Add(Me.lblCountOrder)
        Me.PanelSuperior.Controls.Add(Me.LblTitle)
        Me.PanelSuperior.Controls.Add(Me.LblCurrentUser)
        Me.PanelSuperior.Controls.Add(Me.Label9)
        Me.PanelSuperior.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSuperior.Location = New System.Drawing.Point(0, 0)
        Me.PanelSuperior.Name = "PanelSuperior"
        Me.PanelSuperior.Size = New System.Drawing.Size(240, 30)
        '
        'lblPorcent
        '
        Me.lblPorcent.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblPorcent.ForeColor = System.Drawing.Color.Red
        Me.lblPorcent.Location = New System.Drawing.Point(175, 13)
        Me.lblPorcent.Name = "lblPorcent"
        Me.lblPorcent.Size = New System.Drawing.Size(65, 12)
        Me.lblPorcent.Text = "0%"
        Me.lblPorcent.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCountOrder
        '
        Me.lblCountOrder.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblCountOrder.ForeColor = System.Drawing.Color.Black
        Me.lblCountOrder.Location = New System.Drawing.Point(90, 13)
        Me.lblCountOrder.Name = "lblCountOrder"
        Me.lblCountOrder.Size = New System.Drawing.Size(84, 12)
        Me.lblCountOrder.Text = "0/0"
        Me.lblCountOrder.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblTitle
        '
        Me.LblTitle.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblTitle.ForeColor = System.Drawing.Color.RoyalBlue
        Me.LblTitle.Location = New System.Drawing.Point(1, 13)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(85, 12)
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
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label2.Location = New System.Drawing.Point(3, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 14)
        Me.Label2.Text = "Pedido:"
        '
        'lblPedido
        '
        Me.lblPedido.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblPedido.Location = New System.Drawing.Point(80, 33)
        Me.lblPedido.Name = "lblPedido"
        Me.lblPedido.Size = New System.Drawing.Size(157, 14)
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lvItems)
        Me.Panel2.Location = New System.Drawing.Point(1, 50)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(239, 218)
        '
        'lvItems
        '
        Me.lvItems.Columns.Add(Me.ColumnX)
        Me.lvItems.Columns.Add(Me.ColumnOboId)
        Me.lvItems.Columns.Add(Me.ColumnOolId)
        Me.lvItems.Columns.Add(Me.ColumnItemId)
        Me.lvItems.Columns.Add(Me.ColumnSku)
        Me.lvItems.Columns.Add(Me.ColumnDescripcion)
        Me.lvItems.Columns.Add(Me.ColumnUnidades)
        Me.lvItems.Columns.Add(Me.ColumnAlistadas)
        Me.lvItems.Columns.Add(Me.ColumnUdm)
        Me.lvItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvItems.FullRowSelect = True
        Me.lvItems.Location = New System.Drawing.Point(0, 0)
        Me.lvItems.Name = "lvItems"
        Me.lvItems.Size = New System.Drawing.Size(239, 218)
        Me.lvItems.TabIndex = 21
        Me.lvItems.View = System.Windows.Forms.View.Details
        '
        'ColumnX
        '
        Me.ColumnX.Text = "X"
        Me.ColumnX.Width = 0
        '
        'ColumnOboId
        '
        Me.ColumnOboId.Text = "OboId"
        Me.ColumnOboId.Width = 0
        '
        'ColumnOolId
        '
        Me.ColumnOolId.Text = "OolId"
        Me.ColumnOolId.Width = 0
        '
        'ColumnItemId
        '
        Me.ColumnItemId.Text = "ItemId"
        Me.ColumnItemId.Width = 0
        '
        'ColumnSku
        '
        Me.ColumnSku.Text = "Sku"
        Me.ColumnSku.Width = 50
        '
        'ColumnDescripcion
        '
        Me.ColumnDescripcion.Text = "Descripcion"
        Me.ColumnDescripcion.Width = 70
        '
        'ColumnUnidades
        '
        Me.ColumnUnidades.Text = "Unidades"
        Me.ColumnUnidades.Width = 50
        '
        'ColumnAlistadas
        '
        Me.ColumnAlistadas.Text = "Alistadas"
        Me.ColumnAlistadas.Width = 50
        '
        'ColumnUdm
        '
        Me.ColumnUdm.Text = "Udm"
        Me.ColumnUdm.Width = 50
        '
        'PickingOrderViewFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.lblPedido)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PanelSuperior)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Menu = Me.mainMenu1
        Me.Name = "PickingOrderViewFrm"
        Me.Text = "AppName"
        CType(Me.dsConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelSuperior.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MIBackForm As System.Windows.Forms.MenuItem
    Friend WithEvents MitAlistar As System.Windows.Forms.MenuItem
    Friend WithEvents MitManual As System.Windows.Forms.MenuItem
    Friend WithEvents MitEstrategia As System.Windows.Forms.MenuItem
    Friend WithEvents MitVer As System.Windows.Forms.MenuItem
    Friend WithEvents dsConsulta As DalvoDex.ConsultaDataSet
    Friend WithEvents PanelSuperior As System.Windows.Forms.Panel
    Friend WithEvents lblPorcent As System.Windows.Forms.Label
    Friend WithEvents lblCountOrder As System.Windows.Forms.Label
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents LblCurrentUser As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Private WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblPedido As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lvItems As System.Windows.Forms.ListView
    Friend WithEvents ColumnX As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnOboId As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnOolId As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnItemId As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnSku As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnDescripcion As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnUnidades As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnAlistadas As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnUdm As System.Windows.Forms.ColumnHeader
End Class
