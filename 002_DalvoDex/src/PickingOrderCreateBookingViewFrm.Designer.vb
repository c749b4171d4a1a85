<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PickingOrderCreateBookingViewFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PickingOrderCreateBookingViewFrm))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MIBackForm = New System.Windows.Forms.MenuItem()
        Me.MitDeshacer = New System.Windows.Forms.MenuItem()
        Me.bsResultado = New System.Windows.Forms.BindingSource(Me.components)
        Me.dsConsulta = New DalvoDex.ConsultaDataSet()
        Me.PanelSuperior = New System.Windows.Forms.Panel()
        Me.lblPorcent = New System.Windows.Forms.Label()
        Me.lblCountOrder = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.LblCurrentUser = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.lblSku = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lvItems = New System.Windows.Forms.ListView()
        CType(Me.bsResultado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSuperior.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MIBackForm)
        Me.mainMenu1.MenuItems.Add(Me.MitDeshacer)
        '
        'MIBackForm
        '
        Me.MIBackForm.Text = "Atras"
        '
        'MitDeshacer
        '
        Me.MitDeshacer.Text = "Deshacer"
        '
        'bsResultado
        '
        Me.bsResultado.DataMember = "recepciontareas"
        Me.bsResultado.DataSource = Me.dsConsulta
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
        Me.PanelSuperior.Controls.Add(Me.PictureBox2)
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
        Me.lblPorcent.Location = New System.Drawing.Point(185, 13)
        Me.lblPorcent.Name = "lblPorcent"
        Me.lblPorcent.Size = New System.Drawing.Size(55, 12)
        Me.lblPorcent.Text = "100%"
        Me.lblPorcent.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblPorcent.Visible = False
        '
        'lblCountOrder
        '
        Me.lblCountOrder.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblCountOrder.ForeColor = System.Drawing.Color.Black
        Me.lblCountOrder.Location = New System.Drawing.Point(96, 13)
        Me.lblCountOrder.Name = "lblCountOrder"
        Me.lblCountOrder.Size = New System.Drawing.Size(84, 12)
        Me.lblCountOrder.Text = "10/40"
        Me.lblCountOrder.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblCountOrder.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(1, 1)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(85, 15)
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
        Me.Label2.Location = New System.Drawing.Point(3, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 14)
        Me.Label2.Text = "SKU:"
        '
        'lblDescription
        '
        Me.lblDescription.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lblDescription.Location = New System.Drawing.Point(3, 43)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(234, 14)
        '
        'lblSku
        '
        Me.lblSku.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblSku.Location = New System.Drawing.Point(80, 29)
        Me.lblSku.Name = "lblSku"
        Me.lblSku.Size = New System.Drawing.Size(157, 14)
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lvItems)
        Me.Panel2.Location = New System.Drawing.Point(1, 60)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(239, 208)
        '
        'lvItems
        '
        Me.lvItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvItems.FullRowSelect = True
        Me.lvItems.Location = New System.Drawing.Point(0, 0)
        Me.lvItems.Name = "lvItems"
        Me.lvItems.Size = New System.Drawing.Size(239, 208)
        Me.lvItems.TabIndex = 21
        Me.lvItems.View = System.Windows.Forms.View.Details
        '
        'PickingOrderCreateBookingViewFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.lblSku)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PanelSuperior)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Menu = Me.mainMenu1
        Me.Name = "PickingOrderCreateBookingViewFrm"
        Me.Text = "AppName"
        CType(Me.bsResultado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelSuperior.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents bsResultado As System.Windows.Forms.BindingSource
    Friend WithEvents MIBackForm As System.Windows.Forms.MenuItem
    Friend WithEvents PanelSuperior As System.Windows.Forms.Panel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents LblCurrentUser As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents dsConsulta As DalvoDex.ConsultaDataSet
    Private WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents lblDescription As System.Windows.Forms.Label
    Private WithEvents lblSku As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblPorcent As System.Windows.Forms.Label
    Friend WithEvents lblCountOrder As System.Windows.Forms.Label
    Friend WithEvents MitDeshacer As System.Windows.Forms.MenuItem
    Friend WithEvents lvItems As System.Windows.Forms.ListView
End Class
