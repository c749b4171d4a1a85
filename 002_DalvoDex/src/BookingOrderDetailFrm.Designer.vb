<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BookingOrderDetailFrm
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BookingOrderDetailFrm))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MitMainMenu = New System.Windows.Forms.MenuItem()
        Me.MitAceptar = New System.Windows.Forms.MenuItem()
        Me.PanelSuperior = New System.Windows.Forms.Panel()
        Me.lblPorcent = New System.Windows.Forms.Label()
        Me.lblCountOrder = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.LblCurrentUser = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpOrder = New System.Windows.Forms.TabPage()
        Me.lblOosDescription = New System.Windows.Forms.Label()
        Me.lblOboLines = New System.Windows.Forms.Label()
        Me.lblOboQtyCs = New System.Windows.Forms.Label()
        Me.lblOboQty = New System.Windows.Forms.Label()
        Me.lblCitName = New System.Windows.Forms.Label()
        Me.lblStrName = New System.Windows.Forms.Label()
        Me.lblOboOrderDate = New System.Windows.Forms.Label()
        Me.lblOboOrder = New System.Windows.Forms.Label()
        Me.lblOboId = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tpLines = New System.Windows.Forms.TabPage()
        Me.bsResultado = New System.Windows.Forms.BindingSource(Me.components)
        Me.dtgResultado = New System.Windows.Forms.DataGrid()
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu()
        Me.MitDeleteBooking = New System.Windows.Forms.MenuItem()
        Me.MitViewDetail = New System.Windows.Forms.MenuItem()
        Me.dsConsulta = New DalvoDex.ConsultaDataSet()
        Me.DataGridTableStyle1 = New System.Windows.Forms.DataGridTableStyle()
        Me.TCmaiSkuField = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.TCmaiDescriptionField = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.TCuomDescriptionField = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.TCoolQtyField = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.TCoolQtyBookedField = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.TCoolLotField = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.TCoolExpiryDateField = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.TCoolSerialField = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.PanelSuperior.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tpOrder.SuspendLayout()
        Me.tpLines.SuspendLayout()
        CType(Me.bsResultado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MitMainMenu)
        Me.mainMenu1.MenuItems.Add(Me.MitAceptar)
        '
        'MitMainMenu
        '
        Me.MitMainMenu.Text = "Atras"
        '
        'MitAceptar
        '
        Me.MitAceptar.Text = "Reservar   "
        '
        'PanelSuperior
        '
        Me.PanelSuperior.BackColor = System.Drawing.Color.White
        Me.PanelSuperior.Controls.Add(Me.lblPorcent)
        Me.PanelSuperior.Controls.Add(Me.lblCountOrder)
        Me.PanelSuperior.Controls.Add(Me.PictureBox1)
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
        Me.lblPorcent.Location = New System.Drawing.Point(190, 13)
        Me.lblPorcent.Name = "lblPorcent"
        Me.lblPorcent.Size = New System.Drawing.Size(47, 12)
        Me.lblPorcent.Text = "100%"
        Me.lblPorcent.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCountOrder
        '
        Me.lblCountOrder.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblCountOrder.ForeColor = System.Drawing.Color.Black
        Me.lblCountOrder.Location = New System.Drawing.Point(103, 13)
        Me.lblCountOrder.Name = "lblCountOrder"
        Me.lblCountOrder.Size = New System.Drawing.Size(84, 12)
        Me.lblCountOrder.Text = "10/40"
        Me.lblCountOrder.TextAlign = System.Drawing.ContentAlignment.TopCenter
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
        Me.LblTitle.Size = New System.Drawing.Size(66, 12)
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
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpOrder)
        Me.TabControl1.Controls.Add(Me.tpLines)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 30)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(240, 238)
        Me.TabControl1.TabIndex = 1
        '
        'tpOrder
        '
        Me.tpOrder.Controls.Add(Me.lblOosDescription)
        Me.tpOrder.Controls.Add(Me.lblOboLines)
        Me.tpOrder.Controls.Add(Me.lblOboQtyCs)
        Me.tpOrder.Controls.Add(Me.lblOboQty)
        Me.tpOrder.Controls.Add(Me.lblCitName)
        Me.tpOrder.Controls.Add(Me.lblStrName)
        Me.tpOrder.Controls.Add(Me.lblOboOrderDate)
        Me.tpOrder.Controls.Add(Me.lblOboOrder)
        Me.tpOrder.Controls.Add(Me.lblOboId)
        Me.tpOrder.Controls.Add(Me.Label10)
        Me.tpOrder.Controls.Add(Me.Label8)
        Me.tpOrder.Controls.Add(Me.Label7)
        Me.tpOrder.Controls.Add(Me.Label6)
        Me.tpOrder.Controls.Add(Me.Label5)
        Me.tpOrder.Controls.Add(Me.Label4)
        Me.tpOrder.Controls.Add(Me.Label3)
        Me.tpOrder.Controls.Add(Me.Label1)
        Me.tpOrder.Controls.Add(Me.Label2)
        Me.tpOrder.Location = New System.Drawing.Point(0, 0)
        Me.tpOrder.Name = "tpOrder"
        Me.tpOrder.Size = New System.Drawing.Size(240, 215)
        Me.tpOrder.Text = "Pedido"
        '
        'lblOosDescription
        '
        Me.lblOosDescription.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblOosDescription.Location = New System.Drawing.Point(85, 167)
        Me.lblOosDescription.Name = "lblOosDescription"
        Me.lblOosDescription.Size = New System.Drawing.Size(144, 14)
        '
        'lblOboLines
        '
        Me.lblOboLines.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblOboLines.Location = New System.Drawing.Point(85, 147)
        Me.lblOboLines.Name = "lblOboLines"
        Me.lblOboLines.Size = New System.Drawing.Size(144, 14)
        '
        'lblOboQtyCs
        '
        Me.lblOboQtyCs.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblOboQtyCs.Location = New System.Drawing.Point(85, 127)
        Me.lblOboQtyCs.Name = "lblOboQtyCs"
        Me.lblOboQtyCs.Size = New System.Drawing.Size(144, 14)
        '
        'lblOboQty
        '
        Me.lblOboQty.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblOboQty.Location = New System.Drawing.Point(85, 107)
        Me.lblOboQty.Name = "lblOboQty"
        Me.lblOboQty.Size = New System.Drawing.Size(144, 14)
        '
        'lblCitName
        '
        Me.lblCitName.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblCitName.Location = New System.Drawing.Point(85, 87)
        Me.lblCitName.Name = "lblCitName"
        Me.lblCitName.Size = New System.Drawing.Size(144, 14)
        '
        'lblStrName
        '
        Me.lblStrName.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblStrName.Location = New System.Drawing.Point(85, 67)
        Me.lblStrName.Name = "lblStrName"
        Me.lblStrName.Size = New System.Drawing.Size(144, 14)
        '
        'lblOboOrderDate
        '
        Me.lblOboOrderDate.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblOboOrderDate.Location = New System.Drawing.Point(85, 47)
        Me.lblOboOrderDate.Name = "lblOboOrderDate"
        Me.lblOboOrderDate.Size = New System.Drawing.Size(144, 14)
        '
        'lblOboOrder
        '
        Me.lblOboOrder.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblOboOrder.Location = New System.Drawing.Point(85, 27)
        Me.lblOboOrder.Name = "lblOboOrder"
        Me.lblOboOrder.Size = New System.Drawing.Size(144, 14)
        '
        'lblOboId
        '
        Me.lblOboId.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblOboId.Location = New System.Drawing.Point(85, 7)
        Me.lblOboId.Name = "lblOboId"
        Me.lblOboId.Size = New System.Drawing.Size(144, 14)
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(8, 167)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(75, 14)
        Me.Label10.Text = "Estado:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 147)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(75, 14)
        Me.Label8.Text = "Lineas:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 127)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(75, 14)
        Me.Label7.Text = "Cajas:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 107)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(75, 14)
        Me.Label6.Text = "Unidades:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 87)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(75, 14)
        Me.Label5.Text = "Ciudad:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 67)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 14)
        Me.Label4.Text = "Tienda:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 47)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 14)
        Me.Label3.Text = "Fecha:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 14)
        Me.Label1.Text = "Documento:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 14)
        Me.Label2.Text = "Pedido:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tpLines
        '
        Me.tpLines.Controls.Add(Me.dtgResultado)
        Me.tpLines.Location = New System.Drawing.Point(0, 0)
        Me.tpLines.Name = "tpLines"
        Me.tpLines.Size = New System.Drawing.Size(240, 215)
        Me.tpLines.Text = "Lineas"
        '
        'bsResultado
        '
        Me.bsResultado.DataMember = "OutboundOrderLines"
        Me.bsResultado.DataSource = Me.dsConsulta
        Me.bsResultado.Position = 0
        '
        'dtgResultado
        '
        Me.dtgResultado.BackgroundColor = System.Drawing.Color.White
        Me.dtgResultado.ContextMenu = Me.ContextMenu1
        Me.dtgResultado.DataSource = Me.bsResultado
        Me.dtgResultado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgResultado.Location = New System.Drawing.Point(0, 0)
        Me.dtgResultado.Name = "dtgResultado"
        Me.dtgResultado.RowHeadersVisible = False
        Me.dtgResultado.Size = New System.Drawing.Size(240, 215)
        Me.dtgResultado.TabIndex = 1
        Me.dtgResultado.TableStyles.Add(Me.DataGridTableStyle1)
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.Add(Me.MitDeleteBooking)
        Me.ContextMenu1.MenuItems.Add(Me.MitViewDetail)
        '
        'MitDeleteBooking
        '
        Me.MitDeleteBooking.Text = "Eliminar Reserva"
        '
        'MitViewDetail
        '
        Me.MitViewDetail.Text = "Ver Detalle"
        '
        'dsConsulta
        '
        Me.dsConsulta.DataSetName = "ConsultaDataSet"
        Me.dsConsulta.Prefix = ""
        Me.dsConsulta.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DataGridTableStyle1
        '
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.TCmaiSkuField)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.TCmaiDescriptionField)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.TCuomDescriptionField)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.TCoolQtyField)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.TCoolQtyBookedField)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.TCoolLotField)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.TCoolExpiryDateField)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.TCoolSerialField)
        Me.DataGridTableStyle1.MappingName = "OutboundOrderLines"
        '
        'TCmaiSkuField
        '
        Me.TCmaiSkuField.Format = ""
        Me.TCmaiSkuField.FormatInfo = Nothing
        Me.TCmaiSkuField.HeaderText = "SKU"
        Me.TCmaiSkuField.MappingName = "maiSkuField"
        Me.TCmaiSkuField.Width = 90
        '
        'TCmaiDescriptionField
        '
        Me.TCmaiDescriptionField.Format = ""
        Me.TCmaiDescriptionField.FormatInfo = Nothing
        Me.TCmaiDescriptionField.HeaderText = "Descripción"
        Me.TCmaiDescriptionField.MappingName = "maiDescriptionField"
        Me.TCmaiDescriptionField.Width = 100
        '
        'TCuomDescriptionField
        '
        Me.TCuomDescriptionField.Format = ""
        Me.TCuomDescriptionField.FormatInfo = Nothing
        Me.TCuomDescriptionField.HeaderText = "Udm"
        Me.TCuomDescriptionField.MappingName = "uomDescriptionField"
        Me.TCuomDescriptionField.Width = 70
        '
        'TCoolQtyField
        '
        Me.TCoolQtyField.Format = ""
        Me.TCoolQtyField.FormatInfo = Nothing
        Me.TCoolQtyField.HeaderText = "Unidades"
        Me.TCoolQtyField.MappingName = "oolQtyField"
        Me.TCoolQtyField.Width = 70
        '
        'TCoolQtyBookedField
        '
        Me.TCoolQtyBookedField.Format = ""
        Me.TCoolQtyBookedField.FormatInfo = Nothing
        Me.TCoolQtyBookedField.HeaderText = "Und. Reservadas"
        Me.TCoolQtyBookedField.MappingName = "oolQtyBookedField"
        Me.TCoolQtyBookedField.Width = 100
        '
        'TCoolLotField
        '
        Me.TCoolLotField.Format = ""
        Me.TCoolLotField.FormatInfo = Nothing
        Me.TCoolLotField.HeaderText = "Lote"
        Me.TCoolLotField.MappingName = "oolLotField"
        Me.TCoolLotField.Width = 70
        '
        'TCoolExpiryDateField
        '
        Me.TCoolExpiryDateField.Format = ""
        Me.TCoolExpiryDateField.FormatInfo = Nothing
        Me.TCoolExpiryDateField.HeaderText = "Fecha Caducidad"
        Me.TCoolExpiryDateField.MappingName = "oolExpiryDateField"
        Me.TCoolExpiryDateField.Width = 100
        '
        'TCoolSerialField
        '
        Me.TCoolSerialField.Format = ""
        Me.TCoolSerialField.FormatInfo = Nothing
        Me.TCoolSerialField.HeaderText = "Serial"
        Me.TCoolSerialField.MappingName = "oolSerialField"
        Me.TCoolSerialField.Width = 70
        '
        'BookingOrderDetailFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.PanelSuperior)
        Me.Menu = Me.mainMenu1
        Me.Name = "BookingOrderDetailFrm"
        Me.Text = "AppName"
        Me.PanelSuperior.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.tpOrder.ResumeLayout(False)
        Me.tpLines.ResumeLayout(False)
        CType(Me.bsResultado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelSuperior As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents LblCurrentUser As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents MitMainMenu As System.Windows.Forms.MenuItem
    Friend WithEvents MitAceptar As System.Windows.Forms.MenuItem
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpOrder As System.Windows.Forms.TabPage
    Friend WithEvents tpLines As System.Windows.Forms.TabPage
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Private WithEvents bsResultado As System.Windows.Forms.BindingSource
    Friend WithEvents dsConsulta As DalvoDex.ConsultaDataSet
    Private WithEvents dtgResultado As System.Windows.Forms.DataGrid
    Friend WithEvents DataGridTableStyle1 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents lblOosDescription As System.Windows.Forms.Label
    Friend WithEvents lblOboLines As System.Windows.Forms.Label
    Friend WithEvents lblOboQtyCs As System.Windows.Forms.Label
    Friend WithEvents lblOboQty As System.Windows.Forms.Label
    Friend WithEvents lblCitName As System.Windows.Forms.Label
    Friend WithEvents lblStrName As System.Windows.Forms.Label
    Friend WithEvents lblOboOrderDate As System.Windows.Forms.Label
    Friend WithEvents lblOboOrder As System.Windows.Forms.Label
    Friend WithEvents lblOboId As System.Windows.Forms.Label
    Friend WithEvents TCmaiSkuField As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents TCmaiDescriptionField As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents TCuomDescriptionField As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents TCoolQtyField As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents TCoolQtyBookedField As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents TCoolLotField As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents TCoolExpiryDateField As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents TCoolSerialField As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents lblPorcent As System.Windows.Forms.Label
    Friend WithEvents lblCountOrder As System.Windows.Forms.Label
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MitDeleteBooking As System.Windows.Forms.MenuItem
    Friend WithEvents MitViewDetail As System.Windows.Forms.MenuItem
End Class
