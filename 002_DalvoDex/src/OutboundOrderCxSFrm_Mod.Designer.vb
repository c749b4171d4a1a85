<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OutboundOrderCxSFrm_Mod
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OutboundOrderCxSFrm_Mod))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MIBackForm = New System.Windows.Forms.MenuItem()
        Me.MitFinalizarTarea = New System.Windows.Forms.MenuItem()
        Me.PanelSuperior = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.LblCurrentUser = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.bsLpnItems = New System.Windows.Forms.BindingSource(Me.components)
        Me.dsConsulta = New ConsultaDataSet()
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu()
        Me.MntCambiarMaterial = New System.Windows.Forms.MenuItem()
        Me.lblNumeroOrdenesLbl = New System.Windows.Forms.Label()
        Me.lblNumeroCajasLbl = New System.Windows.Forms.Label()
        Me.lblNumeroCajasSaldosLbl = New System.Windows.Forms.Label()
        Me.lblTotalCajasLbl = New System.Windows.Forms.Label()
        Me.lblTotalCajas = New System.Windows.Forms.Label()
        Me.lblNumeroOrdenes = New System.Windows.Forms.Label()
        Me.lblNumeroUniades = New System.Windows.Forms.Label()
        Me.lblNumeroUnidadesLbl = New System.Windows.Forms.Label()
        Me.txtNumeroCajas = New System.Windows.Forms.TextBox()
        Me.txtNumeroCajasSaldos = New System.Windows.Forms.TextBox()
        Me.PanelSuperior.SuspendLayout()
        CType(Me.bsLpnItems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MIBackForm)
        Me.mainMenu1.MenuItems.Add(Me.MitFinalizarTarea)
        '
        'MIBackForm
        '
        Me.MIBackForm.Text = "Atras"
        '
        'MitFinalizarTarea
        '
        Me.MitFinalizarTarea.Text = "Finalizar Tarea"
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
        'bsLpnItems
        '
        Me.bsLpnItems.DataMember = "materiales"
        Me.bsLpnItems.DataSource = Me.dsConsulta
        '
        'dsConsulta
        '
        Me.dsConsulta.DataSetName = "ConsultaDataSet"
        Me.dsConsulta.Prefix = ""
        Me.dsConsulta.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.Add(Me.MntCambiarMaterial)
        '
        'MntCambiarMaterial
        '
        Me.MntCambiarMaterial.Text = "Cambiar Material"
        '
        'lblNumeroOrdenesLbl
        '
        Me.lblNumeroOrdenesLbl.Location = New System.Drawing.Point(62, 75)
        Me.lblNumeroOrdenesLbl.Name = "lblNumeroOrdenesLbl"
        Me.lblNumeroOrdenesLbl.Size = New System.Drawing.Size(100, 20)
        Me.lblNumeroOrdenesLbl.Text = "Nro. de órdenes:"
        '
        'lblNumeroCajasLbl
        '
        Me.lblNumeroCajasLbl.Location = New System.Drawing.Point(79, 124)
        Me.lblNumeroCajasLbl.Name = "lblNumeroCajasLbl"
        Me.lblNumeroCajasLbl.Size = New System.Drawing.Size(82, 20)
        Me.lblNumeroCajasLbl.Text = "Nro. de Cajas:"
        '
        'lblNumeroCajasSaldosLbl
        '
        Me.lblNumeroCajasSaldosLbl.Location = New System.Drawing.Point(42, 147)
        Me.lblNumeroCajasSaldosLbl.Name = "lblNumeroCajasSaldosLbl"
        Me.lblNumeroCajasSaldosLbl.Size = New System.Drawing.Size(122, 20)
        Me.lblNumeroCajasSaldosLbl.Text = "Nro. Cajas de Saldos:"
        '
        'lblTotalCajasLbl
        '
        Me.lblTotalCajasLbl.Location = New System.Drawing.Point(74, 172)
        Me.lblTotalCajasLbl.Name = "lblTotalCajasLbl"
        Me.lblTotalCajasLbl.Size = New System.Drawing.Size(87, 20)
        Me.lblTotalCajasLbl.Text = "Total de Cajas:"
        '
        'lblTotalCajas
        '
        Me.lblTotalCajas.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotalCajas.Location = New System.Drawing.Point(161, 172)
        Me.lblTotalCajas.Name = "lblTotalCajas"
        Me.lblTotalCajas.Size = New System.Drawing.Size(59, 20)
        Me.lblTotalCajas.Text = "56"
        '
        'lblNumeroOrdenes
        '
        Me.lblNumeroOrdenes.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblNumeroOrdenes.Location = New System.Drawing.Point(160, 75)
        Me.lblNumeroOrdenes.Name = "lblNumeroOrdenes"
        Me.lblNumeroOrdenes.Size = New System.Drawing.Size(59, 20)
        Me.lblNumeroOrdenes.Text = "12"
        '
        'lblNumeroUniades
        '
        Me.lblNumeroUniades.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblNumeroUniades.Location = New System.Drawing.Point(161, 99)
        Me.lblNumeroUniades.Name = "lblNumeroUniades"
        Me.lblNumeroUniades.Size = New System.Drawing.Size(59, 20)
        Me.lblNumeroUniades.Text = "12"
        '
        'lblNumeroUnidadesLbl
        '
        Me.lblNumeroUnidadesLbl.Location = New System.Drawing.Point(59, 99)
        Me.lblNumeroUnidadesLbl.Name = "lblNumeroUnidadesLbl"
        Me.lblNumeroUnidadesLbl.Size = New System.Drawing.Size(102, 20)
        Me.lblNumeroUnidadesLbl.Text = "Nro. de unidades:"
        '
        'txtNumeroCajas
        '
        Me.txtNumeroCajas.Location = New System.Drawing.Point(161, 122)
        Me.txtNumeroCajas.Name = "txtNumeroCajas"
        Me.txtNumeroCajas.Size = New System.Drawing.Size(52, 21)
        Me.txtNumeroCajas.TabIndex = 11
        '
        'txtNumeroCajasSaldos
        '
        Me.txtNumeroCajasSaldos.Location = New System.Drawing.Point(161, 146)
        Me.txtNumeroCajasSaldos.Name = "txtNumeroCajasSaldos"
        Me.txtNumeroCajasSaldos.Size = New System.Drawing.Size(52, 21)
        Me.txtNumeroCajasSaldos.TabIndex = 12
        '
        'OutboundOrderCxSFrm_Mod
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.txtNumeroCajasSaldos)
        Me.Controls.Add(Me.txtNumeroCajas)
        Me.Controls.Add(Me.lblNumeroUniades)
        Me.Controls.Add(Me.lblNumeroUnidadesLbl)
        Me.Controls.Add(Me.lblTotalCajas)
        Me.Controls.Add(Me.lblNumeroOrdenes)
        Me.Controls.Add(Me.lblTotalCajasLbl)
        Me.Controls.Add(Me.lblNumeroCajasSaldosLbl)
        Me.Controls.Add(Me.lblNumeroCajasLbl)
        Me.Controls.Add(Me.lblNumeroOrdenesLbl)
        Me.Controls.Add(Me.PanelSuperior)
        Me.Menu = mainMenu1
        Me.Name = "OutboundOrderCxSFrm_Mod"
        Me.Text = "AppName"
        Me.PanelSuperior.ResumeLayout(False)
        CType(Me.bsLpnItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelSuperior As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents LblCurrentUser As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents MIBackForm As System.Windows.Forms.MenuItem
    Friend WithEvents MitFinalizarTarea As System.Windows.Forms.MenuItem
    Friend WithEvents dsConsulta As ConsultaDataSet
    Friend WithEvents bsLpnItems As System.Windows.Forms.BindingSource
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MntCambiarMaterial As System.Windows.Forms.MenuItem
    Friend WithEvents lblNumeroOrdenesLbl As System.Windows.Forms.Label
    Friend WithEvents lblNumeroCajasLbl As System.Windows.Forms.Label
    Friend WithEvents lblNumeroCajasSaldosLbl As System.Windows.Forms.Label
    Friend WithEvents lblTotalCajasLbl As System.Windows.Forms.Label
    Friend WithEvents lblTotalCajas As System.Windows.Forms.Label
    Friend WithEvents lblNumeroOrdenes As System.Windows.Forms.Label
    Friend WithEvents lblNumeroUniades As System.Windows.Forms.Label
    Friend WithEvents lblNumeroUnidadesLbl As System.Windows.Forms.Label
    Friend WithEvents txtNumeroCajas As System.Windows.Forms.TextBox
    Friend WithEvents txtNumeroCajasSaldos As System.Windows.Forms.TextBox
End Class
