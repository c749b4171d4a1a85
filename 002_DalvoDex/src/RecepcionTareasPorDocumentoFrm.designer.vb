<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<Global.System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1726")> _
Partial Class RecepcionTareasPorDocumentoFrm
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecepcionTareasPorDocumentoFrm))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.MIBackForm = New System.Windows.Forms.MenuItem
        Me.MitAbrir = New System.Windows.Forms.MenuItem
        Me.txtCodigo = New System.Windows.Forms.TextBox
        Me.panel1 = New System.Windows.Forms.Panel
        Me.bsResultado = New System.Windows.Forms.BindingSource(Me.components)
        Me.dtgResultado = New System.Windows.Forms.DataGrid
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.MCAbrir = New System.Windows.Forms.MenuItem
        Me.dsConsulta = New DalvoDex.ConsultaDataSet
        Me.DataGridTableStyle1 = New System.Windows.Forms.DataGridTableStyle
        Me.ColumnaTskId = New System.Windows.Forms.DataGridTextBoxColumn
        Me.ColumnaIBO_ORDER = New System.Windows.Forms.DataGridTextBoxColumn
        Me.ColumnaIBT_DESCRIPTION = New System.Windows.Forms.DataGridTextBoxColumn
        Me.ColumnaTSK_PRIORITY = New System.Windows.Forms.DataGridTextBoxColumn
        Me.ColumnaTskName = New System.Windows.Forms.DataGridTextBoxColumn
        Me.ColumnaTskUsername = New System.Windows.Forms.DataGridTextBoxColumn
        Me.ColumnaELAPSED_TIME = New System.Windows.Forms.DataGridTextBoxColumn
        Me.ColumnaTskDescription = New System.Windows.Forms.DataGridTextBoxColumn
        Me.label1 = New System.Windows.Forms.Label
        Me.PnlNavigator = New System.Windows.Forms.Panel
        Me.lblOrdenamiento = New System.Windows.Forms.Label
        Me.LblRange = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.BtnRefresh = New System.Windows.Forms.Button
        Me.BtnPreviousRange = New System.Windows.Forms.Button
        Me.BtnNextRange = New System.Windows.Forms.Button
        Me.PanelSuperior = New System.Windows.Forms.Panel
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.LblTitle = New System.Windows.Forms.Label
        Me.LblCurrentUser = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.lblEstado = New System.Windows.Forms.Label
        Me.btnBorrarCodigo = New System.Windows.Forms.Button
        Me.panel1.SuspendLayout()
        CType(Me.bsResultado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlNavigator.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.PanelSuperior.SuspendLayout()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MIBackForm)
        Me.mainMenu1.MenuItems.Add(Me.MitAbrir)
        '
        'MIBackForm
        '
        Me.MIBackForm.Text = "Atras"
        '
        'MitAbrir
        '
        Me.MitAbrir.Text = "Abrir Tarea"
        '
        'txtCodigo
        '
        Me.txtCodigo.Location = New System.Drawing.Point(53, 30)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Size = New System.Drawing.Size(148, 21)
        Me.txtCodigo.TabIndex = 8
        '
        'panel1
        '
        Me.panel1.Controls.Add(Me.dtgResultado)
        Me.panel1.Location = New System.Drawing.Point(1, 56)
        Me.panel1.Name = "panel1"
        Me.panel1.Size = New System.Drawing.Size(239, 187)
        '
        'bsResultado
        '
        Me.bsResultado.DataMember = "recepciontareas"
        Me.bsResultado.DataSource = Me.dsConsulta
        '
        'dtgResultado
        '
        Me.dtgResultado.BackgroundColor = System.Drawing.Color.White
        Me.dtgResultado.ContextMenu = Me.contextMenu1
        Me.dtgResultado.DataSource = Me.bsResultado
        Me.dtgResultado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgResultado.Location = New System.Drawing.Point(0, 0)
        Me.dtgResultado.Name = "dtgResultado"
        Me.dtgResultado.RowHeadersVisible = False
        Me.dtgResultado.Size = New System.Drawing.Size(239, 187)
        Me.dtgResultado.TabIndex = 0
        Me.dtgResultado.TableStyles.Add(Me.DataGridTableStyle1)
        '
        'contextMenu1
        '
        Me.contextMenu1.MenuItems.Add(Me.MCAbrir)
        '
        'MCAbrir
        '
        Me.MCAbrir.Text = "Abrir Tarea"
        '
        'dsConsulta
        '
        Me.dsConsulta.DataSetName = "ConsultaDataSet"
        Me.dsConsulta.Prefix = ""
        Me.dsConsulta.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DataGridTableStyle1
        '
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.ColumnaTskId)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.ColumnaIBO_ORDER)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.ColumnaIBT_DESCRIPTION)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.ColumnaTSK_PRIORITY)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.ColumnaTskName)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.ColumnaTskUsername)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.ColumnaELAPSED_TIME)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.ColumnaTskDescription)
        Me.DataGridTableStyle1.MappingName = "recepciontareas"
        '
        'ColumnaTskId
        '
        Me.ColumnaTskId.Format = ""
        Me.ColumnaTskId.FormatInfo = Nothing
        Me.ColumnaTskId.HeaderText = "ID"
        Me.ColumnaTskId.MappingName = "TskId"
        Me.ColumnaTskId.Width = 30
        '
        'ColumnaIBO_ORDER
        '
        Me.ColumnaIBO_ORDER.Format = ""
        Me.ColumnaIBO_ORDER.FormatInfo = Nothing
        Me.ColumnaIBO_ORDER.HeaderText = "Documento"
        Me.ColumnaIBO_ORDER.MappingName = "IBO_ORDER"
        Me.ColumnaIBO_ORDER.Width = 80
        '
        'ColumnaIBT_DESCRIPTION
        '
        Me.ColumnaIBT_DESCRIPTION.Format = ""
        Me.ColumnaIBT_DESCRIPTION.FormatInfo = Nothing
        Me.ColumnaIBT_DESCRIPTION.HeaderText = "Tipo Documento"
        Me.ColumnaIBT_DESCRIPTION.MappingName = "IBT_DESCRIPTION"
        Me.ColumnaIBT_DESCRIPTION.Width = 120
        '
        'ColumnaTSK_PRIORITY
        '
        Me.ColumnaTSK_PRIORITY.Format = ""
        Me.ColumnaTSK_PRIORITY.FormatInfo = Nothing
        Me.ColumnaTSK_PRIORITY.HeaderText = "Prioridad"
        Me.ColumnaTSK_PRIORITY.MappingName = "TSK_PRIORITY"
        Me.ColumnaTSK_PRIORITY.Width = 60
        '
        'ColumnaTskName
        '
        Me.ColumnaTskName.Format = ""
        Me.ColumnaTskName.FormatInfo = Nothing
        Me.ColumnaTskName.HeaderText = "Estado"
        Me.ColumnaTskName.MappingName = "TskState"
        Me.ColumnaTskName.Width = 60
        '
        'ColumnaTskUsername
        '
        Me.ColumnaTskUsername.Format = ""
        Me.ColumnaTskUsername.FormatInfo = Nothing
        Me.ColumnaTskUsername.HeaderText = "Usuario"
        Me.ColumnaTskUsername.MappingName = "TskUsername"
        Me.ColumnaTskUsername.Width = 60
        '
        'ColumnaELAPSED_TIME
        '
        Me.ColumnaELAPSED_TIME.Format = ""
        Me.ColumnaELAPSED_TIME.FormatInfo = Nothing
        Me.ColumnaELAPSED_TIME.HeaderText = "Tiempo"
        Me.ColumnaELAPSED_TIME.MappingName = "ELAPSED_TIME "
        '
        'ColumnaTskDescription
        '
        Me.ColumnaTskDescription.Format = ""
        Me.ColumnaTskDescription.FormatInfo = Nothing
        Me.ColumnaTskDescription.HeaderText = "Muelle"
        Me.ColumnaTskDescription.MappingName = "PTF_DESCRIPTION "
        Me.ColumnaTskDescription.Width = 160
        '
        'label1
        '
        Me.label1.Location = New System.Drawing.Point(3, 32)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(54, 14)
        Me.label1.Text = "Codigo:"
        '
        'PnlNavigator
        '
        Me.PnlNavigator.Controls.Add(Me.lblOrdenamiento)
        Me.PnlNavigator.Controls.Add(Me.LblRange)
        Me.PnlNavigator.Controls.Add(Me.Panel3)
        Me.PnlNavigator.Controls.Add(Me.BtnNextRange)
        Me.PnlNavigator.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlNavigator.Location = New System.Drawing.Point(0, 244)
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
        Me.BtnRefresh.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold)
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
        Me.BtnPreviousRange.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold)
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
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Black
        Me.Panel4.Location = New System.Drawing.Point(3, 53)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(234, 1)
        '
        'lblEstado
        '
        Me.lblEstado.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lblEstado.Location = New System.Drawing.Point(0, 57)
        Me.lblEstado.Name = "lblEstado"
        Me.lblEstado.Size = New System.Drawing.Size(237, 13)
        '
        'btnBorrarCodigo
        '
        Me.btnBorrarCodigo.BackColor = System.Drawing.Color.Transparent
        Me.btnBorrarCodigo.Location = New System.Drawing.Point(205, 30)
        Me.btnBorrarCodigo.Name = "btnBorrarCodigo"
        Me.btnBorrarCodigo.Size = New System.Drawing.Size(32, 21)
        Me.btnBorrarCodigo.TabIndex = 11
        Me.btnBorrarCodigo.Text = "X"
        '
        'RecepcionTareasPorDocumentoFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnBorrarCodigo)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.PanelSuperior)
        Me.Controls.Add(Me.PnlNavigator)
        Me.Controls.Add(Me.txtCodigo)
        Me.Controls.Add(Me.panel1)
        Me.Controls.Add(Me.label1)
        Me.Controls.Add(Me.lblEstado)
        Me.Menu = Me.mainMenu1
        Me.Name = "RecepcionTareasPorDocumentoFrm"
        Me.Text = "AppName"
        Me.panel1.ResumeLayout(False)
        CType(Me.bsResultado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlNavigator.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.PanelSuperior.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents bsResultado As System.Windows.Forms.BindingSource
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
    Friend WithEvents dsConsulta As ConsultaDataSet
    Friend WithEvents BtnPreviousRange As System.Windows.Forms.Button
    Friend WithEvents lblOrdenamiento As System.Windows.Forms.Label
    Friend WithEvents BtnRefresh As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents lblEstado As System.Windows.Forms.Label
    Friend WithEvents btnBorrarCodigo As System.Windows.Forms.Button
    Friend WithEvents MitAbrir As System.Windows.Forms.MenuItem
    Friend WithEvents MCAbrir As System.Windows.Forms.MenuItem
    Friend WithEvents DataGridTableStyle1 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents ColumnaTskId As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents ColumnaTskName As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents ColumnaTskUsername As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents ColumnaTskDescription As System.Windows.Forms.DataGridTextBoxColumn
    Private WithEvents dtgResultado As System.Windows.Forms.DataGrid
    Friend WithEvents ColumnaIBO_ORDER As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents ColumnaTSK_PRIORITY As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents ColumnaELAPSED_TIME As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents ColumnaIBT_DESCRIPTION As System.Windows.Forms.DataGridTextBoxColumn
End Class
