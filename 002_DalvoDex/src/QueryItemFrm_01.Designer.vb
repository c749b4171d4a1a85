<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class QueryItemFrm_01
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(QueryItemFrm_01))
        Me.LblEstadoPaleta = New System.Windows.Forms.Label()
        Me.LblPaleta = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.BtnSiguiente = New System.Windows.Forms.Button()
        Me.BtnAnterior = New System.Windows.Forms.Button()
        Me.LblNumPaletas = New System.Windows.Forms.Label()
        Me.LblReferencia = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.PanelBuscar = New System.Windows.Forms.Panel()
        Me.TxtReferencia = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LblUbicacion = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.LblEstadoUbicacion = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LblEmbalaje = New System.Windows.Forms.Label()
        Me.PanelDetalle = New System.Windows.Forms.Panel()
        Me.LblUmEmpaque = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LblStock = New System.Windows.Forms.Label()
        Me.LblEan13 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LblSKU = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LblUmManejo = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.LblDescripcion = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PanelSuperior = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.LblCurrentUser = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.MIBackForm = New System.Windows.Forms.MenuItem()
        Me.MainMenu2 = New System.Windows.Forms.MainMenu()
        Me.PanelBuscar.SuspendLayout()
        Me.PanelDetalle.SuspendLayout()
        Me.PanelSuperior.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblEstadoPaleta
        '
        Me.LblEstadoPaleta.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblEstadoPaleta.Location = New System.Drawing.Point(215, 24)
        Me.LblEstadoPaleta.Name = "LblEstadoPaleta"
        Me.LblEstadoPaleta.Size = New System.Drawing.Size(20, 15)
        Me.LblEstadoPaleta.Text = "DL"
        '
        'LblPaleta
        '
        Me.LblPaleta.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblPaleta.Location = New System.Drawing.Point(67, 24)
        Me.LblPaleta.Name = "LblPaleta"
        Me.LblPaleta.Size = New System.Drawing.Size(142, 17)
        Me.LblPaleta.Text = "1000345"
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label15.Location = New System.Drawing.Point(2, 23)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(61, 16)
        Me.Label15.Text = "Paleta:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'BtnSiguiente
        '
        Me.BtnSiguiente.Location = New System.Drawing.Point(205, 57)
        Me.BtnSiguiente.Name = "BtnSiguiente"
        Me.BtnSiguiente.Size = New System.Drawing.Size(32, 32)
        Me.BtnSiguiente.TabIndex = 21
        Me.BtnSiguiente.Text = ">"
        '
        'BtnAnterior
        '
        Me.BtnAnterior.Location = New System.Drawing.Point(170, 57)
        Me.BtnAnterior.Name = "BtnAnterior"
        Me.BtnAnterior.Size = New System.Drawing.Size(32, 32)
        Me.BtnAnterior.TabIndex = 20
        Me.BtnAnterior.Text = "<"
        '
        'LblNumPaletas
        '
        Me.LblNumPaletas.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LblNumPaletas.Location = New System.Drawing.Point(172, 41)
        Me.LblNumPaletas.Name = "LblNumPaletas"
        Me.LblNumPaletas.Size = New System.Drawing.Size(64, 16)
        Me.LblNumPaletas.Text = "0 de 0"
        Me.LblNumPaletas.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblReferencia
        '
        Me.LblReferencia.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblReferencia.Location = New System.Drawing.Point(67, 41)
        Me.LblReferencia.Name = "LblReferencia"
        Me.LblReferencia.Size = New System.Drawing.Size(105, 15)
        Me.LblReferencia.Text = "289765"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label7.Location = New System.Drawing.Point(2, 40)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(61, 16)
        Me.Label7.Text = "Referencia:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PanelBuscar
        '
        Me.PanelBuscar.Controls.Add(Me.TxtReferencia)
        Me.PanelBuscar.Controls.Add(Me.Label6)
        Me.PanelBuscar.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBuscar.Location = New System.Drawing.Point(0, 30)
        Me.PanelBuscar.Name = "PanelBuscar"
        Me.PanelBuscar.Size = New System.Drawing.Size(240, 24)
        '
        'TxtReferencia
        '
        Me.TxtReferencia.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TxtReferencia.Location = New System.Drawing.Point(67, 3)
        Me.TxtReferencia.Name = "TxtReferencia"
        Me.TxtReferencia.Size = New System.Drawing.Size(170, 19)
        Me.TxtReferencia.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label6.Location = New System.Drawing.Point(2, 3)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(61, 17)
        Me.Label6.Text = "Referencia:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblUbicacion
        '
        Me.LblUbicacion.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblUbicacion.Location = New System.Drawing.Point(67, 2)
        Me.LblUbicacion.Name = "LblUbicacion"
        Me.LblUbicacion.Size = New System.Drawing.Size(142, 17)
        Me.LblUbicacion.Text = "P11-3-1-1"
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label14.Location = New System.Drawing.Point(2, 3)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(61, 16)
        Me.Label14.Text = "Ubicacion:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblEstadoUbicacion
        '
        Me.LblEstadoUbicacion.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblEstadoUbicacion.Location = New System.Drawing.Point(215, 3)
        Me.LblEstadoUbicacion.Name = "LblEstadoUbicacion"
        Me.LblEstadoUbicacion.Size = New System.Drawing.Size(20, 15)
        Me.LblEstadoUbicacion.Text = "DL"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label12.Location = New System.Drawing.Point(0, 8)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(240, 16)
        Me.Label12.Text = "__________________________________"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label8.Location = New System.Drawing.Point(115, 111)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(25, 15)
        Me.Label8.Text = "UE:"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label3.Location = New System.Drawing.Point(115, 93)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(25, 15)
        Me.Label3.Text = "UM:"
        '
        'LblEmbalaje
        '
        Me.LblEmbalaje.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblEmbalaje.Location = New System.Drawing.Point(67, 110)
        Me.LblEmbalaje.Name = "LblEmbalaje"
        Me.LblEmbalaje.Size = New System.Drawing.Size(62, 16)
        Me.LblEmbalaje.Text = "12"
        '
        'PanelDetalle
        '
        Me.PanelDetalle.Controls.Add(Me.LblEstadoPaleta)
        Me.PanelDetalle.Controls.Add(Me.LblPaleta)
        Me.PanelDetalle.Controls.Add(Me.Label15)
        Me.PanelDetalle.Controls.Add(Me.BtnSiguiente)
        Me.PanelDetalle.Controls.Add(Me.BtnAnterior)
        Me.PanelDetalle.Controls.Add(Me.LblNumPaletas)
        Me.PanelDetalle.Controls.Add(Me.LblReferencia)
        Me.PanelDetalle.Controls.Add(Me.Label7)
        Me.PanelDetalle.Controls.Add(Me.LblUbicacion)
        Me.PanelDetalle.Controls.Add(Me.Label14)
        Me.PanelDetalle.Controls.Add(Me.LblEstadoUbicacion)
        Me.PanelDetalle.Controls.Add(Me.Label12)
        Me.PanelDetalle.Controls.Add(Me.Label8)
        Me.PanelDetalle.Controls.Add(Me.Label3)
        Me.PanelDetalle.Controls.Add(Me.LblEmbalaje)
        Me.PanelDetalle.Controls.Add(Me.LblUmEmpaque)
        Me.PanelDetalle.Controls.Add(Me.Label5)
        Me.PanelDetalle.Controls.Add(Me.LblStock)
        Me.PanelDetalle.Controls.Add(Me.LblEan13)
        Me.PanelDetalle.Controls.Add(Me.Label4)
        Me.PanelDetalle.Controls.Add(Me.LblSKU)
        Me.PanelDetalle.Controls.Add(Me.Label2)
        Me.PanelDetalle.Controls.Add(Me.LblUmManejo)
        Me.PanelDetalle.Controls.Add(Me.Label11)
        Me.PanelDetalle.Controls.Add(Me.LblDescripcion)
        Me.PanelDetalle.Controls.Add(Me.Label10)
        Me.PanelDetalle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelDetalle.Location = New System.Drawing.Point(0, 54)
        Me.PanelDetalle.Name = "PanelDetalle"
        Me.PanelDetalle.Size = New System.Drawing.Size(240, 214)
        '
        'LblUmEmpaque
        '
        Me.LblUmEmpaque.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblUmEmpaque.Location = New System.Drawing.Point(146, 111)
        Me.LblUmEmpaque.Name = "LblUmEmpaque"
        Me.LblUmEmpaque.Size = New System.Drawing.Size(89, 17)
        Me.LblUmEmpaque.Text = "CAJA"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label5.Location = New System.Drawing.Point(2, 111)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(61, 16)
        Me.Label5.Text = "Embalaje:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblStock
        '
        Me.LblStock.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LblStock.ForeColor = System.Drawing.Color.Red
        Me.LblStock.Location = New System.Drawing.Point(67, 92)
        Me.LblStock.Name = "LblStock"
        Me.LblStock.Size = New System.Drawing.Size(62, 16)
        Me.LblStock.Text = "200"
        '
        'LblEan13
        '
        Me.LblEan13.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblEan13.Location = New System.Drawing.Point(67, 75)
        Me.LblEan13.Name = "LblEan13"
        Me.LblEan13.Size = New System.Drawing.Size(105, 17)
        Me.LblEan13.Text = "7709523000123"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label4.Location = New System.Drawing.Point(2, 74)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 16)
        Me.Label4.Text = "EAN 13:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblSKU
        '
        Me.LblSKU.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblSKU.Location = New System.Drawing.Point(67, 58)
        Me.LblSKU.Name = "LblSKU"
        Me.LblSKU.Size = New System.Drawing.Size(105, 20)
        Me.LblSKU.Text = "289765"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label2.Location = New System.Drawing.Point(2, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 16)
        Me.Label2.Text = "SKU:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblUmManejo
        '
        Me.LblUmManejo.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblUmManejo.Location = New System.Drawing.Point(146, 93)
        Me.LblUmManejo.Name = "LblUmManejo"
        Me.LblUmManejo.Size = New System.Drawing.Size(89, 17)
        Me.LblUmManejo.Text = "CAJA"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label11.Location = New System.Drawing.Point(2, 93)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(61, 16)
        Me.Label11.Text = "Stock:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblDescripcion
        '
        Me.LblDescripcion.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblDescripcion.Location = New System.Drawing.Point(66, 129)
        Me.LblDescripcion.Name = "LblDescripcion"
        Me.LblDescripcion.Size = New System.Drawing.Size(170, 81)
        Me.LblDescripcion.Text = "GALLETA SALTIN TACO x 12"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label10.Location = New System.Drawing.Point(0, 129)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(63, 16)
        Me.Label10.Text = "Descripcion:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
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
        'MIBackForm
        '
        Me.MIBackForm.Text = "Atras"
        '
        'MainMenu2
        '
        Me.MainMenu2.MenuItems.Add(Me.MIBackForm)
        '
        'QueryItemFrm_01
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelDetalle)
        Me.Controls.Add(Me.PanelBuscar)
        Me.Controls.Add(Me.PanelSuperior)
        Me.Menu = Me.MainMenu2
        Me.Name = "QueryItemFrm"
        Me.Text = "AppName"
        Me.PanelBuscar.ResumeLayout(False)
        Me.PanelDetalle.ResumeLayout(False)
        Me.PanelSuperior.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblEstadoPaleta As System.Windows.Forms.Label
    Friend WithEvents LblPaleta As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents BtnSiguiente As System.Windows.Forms.Button
    Friend WithEvents BtnAnterior As System.Windows.Forms.Button
    Friend WithEvents LblNumPaletas As System.Windows.Forms.Label
    Friend WithEvents LblReferencia As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents PanelBuscar As System.Windows.Forms.Panel
    Friend WithEvents TxtReferencia As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LblUbicacion As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents LblEstadoUbicacion As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LblEmbalaje As System.Windows.Forms.Label
    Friend WithEvents PanelDetalle As System.Windows.Forms.Panel
    Friend WithEvents LblUmEmpaque As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LblStock As System.Windows.Forms.Label
    Friend WithEvents LblEan13 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LblSKU As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LblUmManejo As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents LblDescripcion As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents PanelSuperior As System.Windows.Forms.Panel
    Friend WithEvents MIBackForm As System.Windows.Forms.MenuItem
    Private WithEvents MainMenu2 As System.Windows.Forms.MainMenu
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents LblCurrentUser As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
End Class
