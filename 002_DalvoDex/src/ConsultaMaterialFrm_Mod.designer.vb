<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConsultaMaterialFrm_Mod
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ConsultaMaterialFrm_Mod))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MIBackForm = New System.Windows.Forms.MenuItem()
        Me.MIMenu = New System.Windows.Forms.MenuItem()
        Me.MitRelocate = New System.Windows.Forms.MenuItem()
        Me.MitTransfer = New System.Windows.Forms.MenuItem()
        Me.bsResultado = New System.Windows.Forms.BindingSource(Me.components)
        Me.dsConsulta = New DalvoDex.ConsultaDataSet()
        Me.lblDescripcion = New System.Windows.Forms.Label()
        Me.btnRestaurar = New System.Windows.Forms.MenuItem()
        Me.chkMuelleEntrada = New System.Windows.Forms.CheckBox()
        Me.chkUbicacion = New System.Windows.Forms.CheckBox()
        Me.txtCodigo = New System.Windows.Forms.TextBox()
        Me.panel1 = New System.Windows.Forms.Panel()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu()
        Me.pnlFiltro = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.txtFiltro = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pnlEliminarFiltro = New System.Windows.Forms.Panel()
        Me.btnEliminarFiltro = New System.Windows.Forms.Button()
        Me.label1 = New System.Windows.Forms.Label()
        Me.PnlNavigator = New System.Windows.Forms.Panel()
        Me.lblOrdenamiento = New System.Windows.Forms.Label()
        Me.LblRange = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.BtnRefresh = New System.Windows.Forms.Button()
        Me.BtnPreviousRange = New System.Windows.Forms.Button()
        Me.BtnNextRange = New System.Windows.Forms.Button()
        Me.PanelSuperior = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.LblCurrentUser = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.chkMuelleSalida = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnBorrarCodigo = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.LblRangeFrm = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.BtnPreviousRangeFrm = New System.Windows.Forms.Button()
        Me.BtnNextRangeFrm = New System.Windows.Forms.Button()
        Me.lblSerial = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.lblCaducidad = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.lblLote = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.lblDias = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.lblEstado = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.lblEmbalaje = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lblReserva = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lblEmpaque = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblUnidades = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblUbicacion = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblLpn = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblDescripcionSku = New System.Windows.Forms.Label()
        Me.lblSku = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.MitSeleccionarLote = New System.Windows.Forms.MenuItem()
        CType(Me.bsResultado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel1.SuspendLayout()
        Me.pnlFiltro.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.pnlEliminarFiltro.SuspendLayout()
        Me.PnlNavigator.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.PanelSuperior.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MIBackForm)
        Me.mainMenu1.MenuItems.Add(Me.MIMenu)
        '
        'MIBackForm
        '
        Me.MIBackForm.Text = "Atras"
        '
        'MIMenu
        '
        Me.MIMenu.MenuItems.Add(Me.MitRelocate)
        Me.MIMenu.MenuItems.Add(Me.MitTransfer)
        Me.MIMenu.Text = "Menu"
        '
        'MitRelocate
        '
        Me.MitRelocate.Text = "Reubicar"
        '
        'MitTransfer
        '
        Me.MitTransfer.Text = "Trasladar"
        '
        'bsResultado
        '
        Me.bsResultado.DataMember = "materiales"
        Me.bsResultado.DataSource = Me.dsConsulta
        '
        'dsConsulta
        '
        Me.dsConsulta.DataSetName = "ConsultaDataSet"
        Me.dsConsulta.Prefix = ""
        Me.dsConsulta.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'lblDescripcion
        '
        Me.lblDescripcion.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblDescripcion.Location = New System.Drawing.Point(6, 47)
        Me.lblDescripcion.Name = "lblDescripcion"
        Me.lblDescripcion.Size = New System.Drawing.Size(234, 12)
        Me.lblDescripcion.Text = "Nombre "
        '
        'btnRestaurar
        '
        Me.btnRestaurar.Text = "Restaurar Filtro"
        '
        'chkMuelleEntrada
        '
        Me.chkMuelleEntrada.Location = New System.Drawing.Point(84, 27)
        Me.chkMuelleEntrada.Name = "chkMuelleEntrada"
        Me.chkMuelleEntrada.Size = New System.Drawing.Size(83, 15)
        Me.chkMuelleEntrada.TabIndex = 12
        Me.chkMuelleEntrada.Text = "M.Entrada"
        '
        'chkUbicacion
        '
        Me.chkUbicacion.Checked = True
        Me.chkUbicacion.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUbicacion.Location = New System.Drawing.Point(1, 27)
        Me.chkUbicacion.Name = "chkUbicacion"
        Me.chkUbicacion.Size = New System.Drawing.Size(83, 15)
        Me.chkUbicacion.TabIndex = 11
        Me.chkUbicacion.Text = "Ubicacion"
        '
        'txtCodigo
        '
        Me.txtCodigo.Location = New System.Drawing.Point(53, 2)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Size = New System.Drawing.Size(152, 21)
        Me.txtCodigo.TabIndex = 8
        '
        'panel1
        '
        Me.panel1.Controls.Add(Me.ListView1)
        Me.panel1.Controls.Add(Me.pnlFiltro)
        Me.panel1.Location = New System.Drawing.Point(0, 64)
        Me.panel1.Name = "panel1"
        Me.panel1.Size = New System.Drawing.Size(239, 125)
        '
        'ListView1
        '
        Me.ListView1.CheckBoxes = True
        Me.ListView1.ContextMenu = Me.contextMenu1
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.FullRowSelect = True
        Me.ListView1.Location = New System.Drawing.Point(0, 0)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(239, 102)
        Me.ListView1.TabIndex = 24
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'contextMenu1
        '
        Me.contextMenu1.MenuItems.Add(Me.btnRestaurar)
        Me.contextMenu1.MenuItems.Add(Me.MitSeleccionarLote)
        '
        'pnlFiltro
        '
        Me.pnlFiltro.Controls.Add(Me.Panel6)
        Me.pnlFiltro.Controls.Add(Me.pnlEliminarFiltro)
        Me.pnlFiltro.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlFiltro.Location = New System.Drawing.Point(0, 102)
        Me.pnlFiltro.Name = "pnlFiltro"
        Me.pnlFiltro.Size = New System.Drawing.Size(239, 23)
        Me.pnlFiltro.Visible = False
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.txtFiltro)
        Me.Panel6.Controls.Add(Me.Label2)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(209, 23)
        '
        'txtFiltro
        '
        Me.txtFiltro.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtFiltro.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.txtFiltro.Location = New System.Drawing.Point(52, 2)
        Me.txtFiltro.Name = "txtFiltro"
        Me.txtFiltro.Size = New System.Drawing.Size(152, 19)
        Me.txtFiltro.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(5, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(45, 15)
        Me.Label2.Text = "Buscar:"
        '
        'pnlEliminarFiltro
        '
        Me.pnlEliminarFiltro.Controls.Add(Me.btnEliminarFiltro)
        Me.pnlEliminarFiltro.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlEliminarFiltro.Location = New System.Drawing.Point(209, 0)
        Me.pnlEliminarFiltro.Name = "pnlEliminarFiltro"
        Me.pnlEliminarFiltro.Size = New System.Drawing.Size(30, 23)
        Me.pnlEliminarFiltro.Visible = False
        '
        'btnEliminarFiltro
        '
        Me.btnEliminarFiltro.BackColor = System.Drawing.Color.Transparent
        Me.btnEliminarFiltro.Location = New System.Drawing.Point(6, 3)
        Me.btnEliminarFiltro.Name = "btnEliminarFiltro"
        Me.btnEliminarFiltro.Size = New System.Drawing.Size(20, 18)
        Me.btnEliminarFiltro.TabIndex = 21
        Me.btnEliminarFiltro.Text = "X"
        '
        'label1
        '
        Me.label1.Location = New System.Drawing.Point(3, 4)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(49, 14)
        Me.label1.Text = "Codigo:"
        '
        'PnlNavigator
        '
        Me.PnlNavigator.Controls.Add(Me.lblOrdenamiento)
        Me.PnlNavigator.Controls.Add(Me.LblRange)
        Me.PnlNavigator.Controls.Add(Me.Panel3)
        Me.PnlNavigator.Controls.Add(Me.BtnNextRange)
        Me.PnlNavigator.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlNavigator.Location = New System.Drawing.Point(0, 191)
        Me.PnlNavigator.Name = "PnlNavigator"
        Me.PnlNavigator.Size = New System.Drawing.Size(240, 24)
        '
        'lblOrdenamiento
        '
        Me.lblOrdenamiento.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblOrdenamiento.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lblOrdenamiento.ForeColor = System.Drawing.Color.Gray
        Me.lblOrdenamiento.Location = New System.Drawing.Point(61, 12)
        Me.lblOrdenamiento.Name = "lblOrdenamiento"
        Me.lblOrdenamiento.Size = New System.Drawing.Size(149, 12)
        Me.lblOrdenamiento.Text = "SSS"
        Me.lblOrdenamiento.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblRange
        '
        Me.LblRange.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblRange.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblRange.ForeColor = System.Drawing.Color.Gray
        Me.LblRange.Location = New System.Drawing.Point(61, 0)
        Me.LblRange.Name = "LblRange"
        Me.LblRange.Size = New System.Drawing.Size(149, 12)
        Me.LblRange.Text = "0 - 0 de 0"
        Me.LblRange.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.BtnRefresh)
        Me.Panel3.Controls.Add(Me.BtnPreviousRange)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(61, 24)
        '
        'BtnRefresh
        '
        Me.BtnRefresh.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnRefresh.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold)
        Me.BtnRefresh.Location = New System.Drawing.Point(0, 0)
        Me.BtnRefresh.Name = "BtnRefresh"
        Me.BtnRefresh.Size = New System.Drawing.Size(30, 24)
        Me.BtnRefresh.TabIndex = 27
        Me.BtnRefresh.Text = "*"
        '
        'BtnPreviousRange
        '
        Me.BtnPreviousRange.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnPreviousRange.Enabled = False
        Me.BtnPreviousRange.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold)
        Me.BtnPreviousRange.Location = New System.Drawing.Point(31, 0)
        Me.BtnPreviousRange.Name = "BtnPreviousRange"
        Me.BtnPreviousRange.Size = New System.Drawing.Size(30, 24)
        Me.BtnPreviousRange.TabIndex = 26
        Me.BtnPreviousRange.Text = "<"
        '
        'BtnNextRange
        '
        Me.BtnNextRange.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnNextRange.Enabled = False
        Me.BtnNextRange.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold)
        Me.BtnNextRange.Location = New System.Drawing.Point(210, 0)
        Me.BtnNextRange.Name = "BtnNextRange"
        Me.BtnNextRange.Size = New System.Drawing.Size(30, 24)
        Me.BtnNextRange.TabIndex = 24
        Me.BtnNextRange.Text = ">"
        '
        'PanelSuperior
        '
        Me.PanelSuperior.BackColor = System.Drawing.Color.White
        Me.PanelSuperior.Controls.Add(Me.PictureBox2)
        Me.PanelSuperior.Controls.Add(Me.LblTitle)
        Me.PanelSuperior.Controls.Add(Me.LblCurrentUser)
        Me.PanelSuperior.Controls.Add(Me.Label9)
        Me.PanelSuperior.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSuperior.Location = New System.Drawing.Point(0, 0)
        Me.PanelSuperior.Name = "PanelSuperior"
        Me.PanelSuperior.Size = New System.Drawing.Size(240, 30)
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
        'chkMuelleSalida
        '
        Me.chkMuelleSalida.Location = New System.Drawing.Point(167, 27)
        Me.chkMuelleSalida.Name = "chkMuelleSalida"
        Me.chkMuelleSalida.Size = New System.Drawing.Size(73, 15)
        Me.chkMuelleSalida.TabIndex = 15
        Me.chkMuelleSalida.Text = "M.Salida"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Location = New System.Drawing.Point(3, 44)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(234, 1)
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Black
        Me.Panel4.Location = New System.Drawing.Point(3, 25)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(234, 1)
        '
        'btnBorrarCodigo
        '
        Me.btnBorrarCodigo.BackColor = System.Drawing.Color.Transparent
        Me.btnBorrarCodigo.Location = New System.Drawing.Point(210, 2)
        Me.btnBorrarCodigo.Name = "btnBorrarCodigo"
        Me.btnBorrarCodigo.Size = New System.Drawing.Size(21, 21)
        Me.btnBorrarCodigo.TabIndex = 20
        Me.btnBorrarCodigo.Text = "X"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 30)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(240, 238)
        Me.TabControl1.TabIndex = 28
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.PnlNavigator)
        Me.TabPage1.Controls.Add(Me.btnBorrarCodigo)
        Me.TabPage1.Controls.Add(Me.panel1)
        Me.TabPage1.Controls.Add(Me.Panel4)
        Me.TabPage1.Controls.Add(Me.label1)
        Me.TabPage1.Controls.Add(Me.lblDescripcion)
        Me.TabPage1.Controls.Add(Me.txtCodigo)
        Me.TabPage1.Controls.Add(Me.Panel2)
        Me.TabPage1.Controls.Add(Me.chkUbicacion)
        Me.TabPage1.Controls.Add(Me.chkMuelleSalida)
        Me.TabPage1.Controls.Add(Me.chkMuelleEntrada)
        Me.TabPage1.Location = New System.Drawing.Point(0, 0)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(240, 215)
        Me.TabPage1.Text = "Lista"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Panel5)
        Me.TabPage2.Controls.Add(Me.lblSerial)
        Me.TabPage2.Controls.Add(Me.Label30)
        Me.TabPage2.Controls.Add(Me.lblCaducidad)
        Me.TabPage2.Controls.Add(Me.Label28)
        Me.TabPage2.Controls.Add(Me.lblLote)
        Me.TabPage2.Controls.Add(Me.Label26)
        Me.TabPage2.Controls.Add(Me.lblDias)
        Me.TabPage2.Controls.Add(Me.Label24)
        Me.TabPage2.Controls.Add(Me.lblEstado)
        Me.TabPage2.Controls.Add(Me.Label22)
        Me.TabPage2.Controls.Add(Me.lblEmbalaje)
        Me.TabPage2.Controls.Add(Me.Label20)
        Me.TabPage2.Controls.Add(Me.lblReserva)
        Me.TabPage2.Controls.Add(Me.Label16)
        Me.TabPage2.Controls.Add(Me.lblEmpaque)
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.lblUnidades)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.lblUbicacion)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.lblLpn)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.lblDescripcionSku)
        Me.TabPage2.Controls.Add(Me.lblSku)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Location = New System.Drawing.Point(0, 0)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(232, 212)
        Me.TabPage2.Text = "Formulario"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.LblRangeFrm)
        Me.Panel5.Controls.Add(Me.Panel7)
        Me.Panel5.Controls.Add(Me.BtnNextRangeFrm)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.Location = New System.Drawing.Point(0, 188)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(232, 24)
        '
        'LblRangeFrm
        '
        Me.LblRangeFrm.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblRangeFrm.ForeColor = System.Drawing.Color.Gray
        Me.LblRangeFrm.Location = New System.Drawing.Point(32, 6)
        Me.LblRangeFrm.Name = "LblRangeFrm"
        Me.LblRangeFrm.Size = New System.Drawing.Size(177, 12)
        Me.LblRangeFrm.Text = "0 - 0 de 0"
        Me.LblRangeFrm.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.BtnPreviousRangeFrm)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel7.Location = New System.Drawing.Point(0, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(30, 24)
        '
        'BtnPreviousRangeFrm
        '
        Me.BtnPreviousRangeFrm.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnPreviousRangeFrm.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold)
        Me.BtnPreviousRangeFrm.Location = New System.Drawing.Point(0, 0)
        Me.BtnPreviousRangeFrm.Name = "BtnPreviousRangeFrm"
        Me.BtnPreviousRangeFrm.Size = New System.Drawing.Size(30, 24)
        Me.BtnPreviousRangeFrm.TabIndex = 26
        Me.BtnPreviousRangeFrm.Text = "<"
        '
        'BtnNextRangeFrm
        '
        Me.BtnNextRangeFrm.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnNextRangeFrm.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold)
        Me.BtnNextRangeFrm.Location = New System.Drawing.Point(202, 0)
        Me.BtnNextRangeFrm.Name = "BtnNextRangeFrm"
        Me.BtnNextRangeFrm.Size = New System.Drawing.Size(30, 24)
        Me.BtnNextRangeFrm.TabIndex = 24
        Me.BtnNextRangeFrm.Text = ">"
        '
        'lblSerial
        '
        Me.lblSerial.Location = New System.Drawing.Point(92, 176)
        Me.lblSerial.Name = "lblSerial"
        Me.lblSerial.Size = New System.Drawing.Size(143, 12)
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(49, 174)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(39, 12)
        Me.Label30.Text = "Serial:"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCaducidad
        '
        Me.lblCaducidad.Location = New System.Drawing.Point(92, 158)
        Me.lblCaducidad.Name = "lblCaducidad"
        Me.lblCaducidad.Size = New System.Drawing.Size(135, 12)
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(22, 158)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(66, 12)
        Me.Label28.Text = "Caducidad:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblLote
        '
        Me.lblLote.Location = New System.Drawing.Point(92, 143)
        Me.lblLote.Name = "lblLote"
        Me.lblLote.Size = New System.Drawing.Size(145, 12)
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(4, 143)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(82, 12)
        Me.Label26.Text = "Lote:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDias
        '
        Me.lblDias.Location = New System.Drawing.Point(193, 109)
        Me.lblDias.Name = "lblDias"
        Me.lblDias.Size = New System.Drawing.Size(42, 12)
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(161, 109)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(32, 12)
        Me.Label24.Text = "Días:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblEstado
        '
        Me.lblEstado.Location = New System.Drawing.Point(92, 127)
        Me.lblEstado.Name = "lblEstado"
        Me.lblEstado.Size = New System.Drawing.Size(145, 12)
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(4, 127)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(82, 12)
        Me.Label22.Text = "Estado:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblEmbalaje
        '
        Me.lblEmbalaje.Location = New System.Drawing.Point(92, 111)
        Me.lblEmbalaje.Name = "lblEmbalaje"
        Me.lblEmbalaje.Size = New System.Drawing.Size(70, 12)
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(4, 111)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(82, 12)
        Me.Label20.Text = "Embalaje:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblReserva
        '
        Me.lblReserva.Location = New System.Drawing.Point(92, 95)
        Me.lblReserva.Name = "lblReserva"
        Me.lblReserva.Size = New System.Drawing.Size(145, 12)
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(5, 95)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(80, 12)
        Me.Label16.Text = "Reserva:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblEmpaque
        '
        Me.lblEmpaque.Location = New System.Drawing.Point(92, 79)
        Me.lblEmpaque.Name = "lblEmpaque"
        Me.lblEmpaque.Size = New System.Drawing.Size(145, 12)
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(4, 79)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(82, 12)
        Me.Label14.Text = "Empaque:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblUnidades
        '
        Me.lblUnidades.Location = New System.Drawing.Point(92, 64)
        Me.lblUnidades.Name = "lblUnidades"
        Me.lblUnidades.Size = New System.Drawing.Size(145, 12)
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(4, 64)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(82, 12)
        Me.Label12.Text = "Unidades:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblUbicacion
        '
        Me.lblUbicacion.Location = New System.Drawing.Point(92, 47)
        Me.lblUbicacion.Name = "lblUbicacion"
        Me.lblUbicacion.Size = New System.Drawing.Size(145, 12)
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(4, 47)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(82, 12)
        Me.Label10.Text = "Ubicación:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblLpn
        '
        Me.lblLpn.Location = New System.Drawing.Point(92, 30)
        Me.lblLpn.Name = "lblLpn"
        Me.lblLpn.Size = New System.Drawing.Size(145, 12)
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(4, 30)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(82, 13)
        Me.Label7.Text = "Lpn:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDescripcionSku
        '
        Me.lblDescripcionSku.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblDescripcionSku.Location = New System.Drawing.Point(4, 14)
        Me.lblDescripcionSku.Name = "lblDescripcionSku"
        Me.lblDescripcionSku.Size = New System.Drawing.Size(233, 12)
        Me.lblDescripcionSku.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblSku
        '
        Me.lblSku.Location = New System.Drawing.Point(92, -1)
        Me.lblSku.Name = "lblSku"
        Me.lblSku.Size = New System.Drawing.Size(145, 12)
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(4, -1)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(82, 12)
        Me.Label3.Text = "Sku:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'MitSeleccionarLote
        '
        Me.MitSeleccionarLote.Text = "Seleccionar Lote"
        '
        'ConsultaMaterialFrm_Mod
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.PanelSuperior)
        Me.Menu = Me.mainMenu1
        Me.Name = "ConsultaMaterialFrm_Mod"
        Me.Text = "AppName"
        CType(Me.bsResultado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel1.ResumeLayout(False)
        Me.pnlFiltro.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.pnlEliminarFiltro.ResumeLayout(False)
        Me.PnlNavigator.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.PanelSuperior.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents bsResultado As System.Windows.Forms.BindingSource
    Private WithEvents lblDescripcion As System.Windows.Forms.Label
    Private WithEvents btnRestaurar As System.Windows.Forms.MenuItem
    Private WithEvents chkMuelleEntrada As System.Windows.Forms.CheckBox
    Private WithEvents chkUbicacion As System.Windows.Forms.CheckBox
    Private WithEvents txtCodigo As System.Windows.Forms.TextBox
    Private WithEvents panel1 As System.Windows.Forms.Panel
    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents label1 As System.Windows.Forms.Label
    Friend WithEvents MIBackForm As System.Windows.Forms.MenuItem
    Friend WithEvents PnlNavigator As System.Windows.Forms.Panel
    Friend WithEvents LblRange As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents BtnNextRange As System.Windows.Forms.Button
    Friend WithEvents PanelSuperior As System.Windows.Forms.Panel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents LblCurrentUser As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents dsConsulta As DalvoDex.ConsultaDataSet
    Private WithEvents chkMuelleSalida As System.Windows.Forms.CheckBox
    Friend WithEvents BtnPreviousRange As System.Windows.Forms.Button
    Friend WithEvents lblOrdenamiento As System.Windows.Forms.Label
    Friend WithEvents BtnRefresh As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btnBorrarCodigo As System.Windows.Forms.Button
    Friend WithEvents MIMenu As System.Windows.Forms.MenuItem
    Friend WithEvents pnlFiltro As System.Windows.Forms.Panel
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents btnEliminarFiltro As System.Windows.Forms.Button
    Friend WithEvents txtFiltro As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents pnlEliminarFiltro As System.Windows.Forms.Panel
    Friend WithEvents MitRelocate As System.Windows.Forms.MenuItem
    Friend WithEvents MitTransfer As System.Windows.Forms.MenuItem
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblSku As System.Windows.Forms.Label
    Friend WithEvents lblCaducidad As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents lblLote As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents lblDias As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents lblEstado As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents lblEmbalaje As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents lblReserva As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lblEmpaque As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblUnidades As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblUbicacion As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblLpn As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblDescripcionSku As System.Windows.Forms.Label
    Friend WithEvents lblSerial As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents LblRangeFrm As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents BtnPreviousRangeFrm As System.Windows.Forms.Button
    Friend WithEvents BtnNextRangeFrm As System.Windows.Forms.Button
    Friend WithEvents MitSeleccionarLote As System.Windows.Forms.MenuItem
End Class
