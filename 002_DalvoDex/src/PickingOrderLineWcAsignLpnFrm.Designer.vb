<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PickingOrderLineWcAsignLpnFrm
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
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.MIBackForm = New System.Windows.Forms.MenuItem
        Me.PanelSuperior = New System.Windows.Forms.Panel
        Me.LblTitle = New System.Windows.Forms.Label
        Me.LblCurrentUser = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.ImageList1 = New System.Windows.Forms.ImageList
        Me.LblTaskPercent = New System.Windows.Forms.Label
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.MISelectLine = New System.Windows.Forms.MenuItem
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.LblTaskQtyEa = New System.Windows.Forms.Label
        Me.PnlDetail = New System.Windows.Forms.Panel
        Me.PanelControls = New System.Windows.Forms.Panel
        Me.PanelDock = New System.Windows.Forms.Panel
        Me.PanelTop = New System.Windows.Forms.Panel
        Me.PanelBottom = New System.Windows.Forms.Panel
        Me.PnlNavigator = New System.Windows.Forms.Panel
        Me.lblOrdenamiento = New System.Windows.Forms.Label
        Me.LblRange = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.BtnPreviousRange = New System.Windows.Forms.Button
        Me.BtnNextRange = New System.Windows.Forms.Button
        Me.PnlDescription = New System.Windows.Forms.Panel
        Me.LblDescriptionValue = New System.Windows.Forms.TextBox
        Me.LblDescription = New System.Windows.Forms.Label
        Me.PnlCode = New System.Windows.Forms.Panel
        Me.LblSkuValue = New System.Windows.Forms.Label
        Me.LblSku = New System.Windows.Forms.Label
        Me.dsConsulta = New DalvoDex.ConsultaDataSet
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.MitAceptarForm = New System.Windows.Forms.MenuItem
        Me.PanelSuperior.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PnlDetail.SuspendLayout()
        Me.PanelControls.SuspendLayout()
        Me.PanelDock.SuspendLayout()
        Me.PanelBottom.SuspendLayout()
        Me.PnlNavigator.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.PnlDescription.SuspendLayout()
        Me.PnlCode.SuspendLayout()
        CType(Me.dsConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MIBackForm)
        Me.mainMenu1.MenuItems.Add(Me.MitAceptarForm)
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
        Me.PanelSuperior.Size = New System.Drawing.Size(240, 17)
        '
        'LblTitle
        '
        Me.LblTitle.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblTitle.ForeColor = System.Drawing.Color.RoyalBlue
        Me.LblTitle.Location = New System.Drawing.Point(0, 2)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(157, 12)
        Me.LblTitle.Text = "Title"
        '
        'LblCurrentUser
        '
        Me.LblCurrentUser.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblCurrentUser.ForeColor = System.Drawing.Color.Gray
        Me.LblCurrentUser.Location = New System.Drawing.Point(163, 1)
        Me.LblCurrentUser.Name = "LblCurrentUser"
        Me.LblCurrentUser.Size = New System.Drawing.Size(74, 13)
        Me.LblCurrentUser.Text = "User"
        Me.LblCurrentUser.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label9
        '
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.Location = New System.Drawing.Point(0, 2)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(240, 15)
        Me.Label9.Text = "__________________________________"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ImageList1
        '
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        '
        'LblTaskPercent
        '
        Me.LblTaskPercent.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblTaskPercent.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LblTaskPercent.ForeColor = System.Drawing.Color.Blue
        Me.LblTaskPercent.Location = New System.Drawing.Point(163, 0)
        Me.LblTaskPercent.Name = "LblTaskPercent"
        Me.LblTaskPercent.Size = New System.Drawing.Size(77, 14)
        Me.LblTaskPercent.Text = "97.25%"
        Me.LblTaskPercent.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.Add(Me.MISelectLine)
        '
        'MISelectLine
        '
        Me.MISelectLine.Text = "Seleccionar"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel1.Controls.Add(Me.LblTaskQtyEa)
        Me.Panel1.Controls.Add(Me.LblTaskPercent)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 17)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(240, 14)
        '
        'LblTaskQtyEa
        '
        Me.LblTaskQtyEa.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblTaskQtyEa.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LblTaskQtyEa.Location = New System.Drawing.Point(0, 0)
        Me.LblTaskQtyEa.Name = "LblTaskQtyEa"
        Me.LblTaskQtyEa.Size = New System.Drawing.Size(131, 14)
        Me.LblTaskQtyEa.Text = "1117 / 1280"
        '
        'PnlDetail
        '
        Me.PnlDetail.AutoScroll = True
        Me.PnlDetail.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PnlDetail.Controls.Add(Me.PanelControls)
        Me.PnlDetail.Controls.Add(Me.PnlDescription)
        Me.PnlDetail.Controls.Add(Me.PnlCode)
        Me.PnlDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlDetail.Location = New System.Drawing.Point(0, 31)
        Me.PnlDetail.Name = "PnlDetail"
        Me.PnlDetail.Size = New System.Drawing.Size(240, 237)
        '
        'PanelControls
        '
        Me.PanelControls.Controls.Add(Me.PanelDock)
        Me.PanelControls.Controls.Add(Me.PanelTop)
        Me.PanelControls.Controls.Add(Me.PanelBottom)
        Me.PanelControls.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControls.Location = New System.Drawing.Point(0, 45)
        Me.PanelControls.Name = "PanelControls"
        Me.PanelControls.Size = New System.Drawing.Size(240, 192)
        '
        'PanelDock
        '
        Me.PanelDock.Controls.Add(Me.ListView1)
        Me.PanelDock.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelDock.Location = New System.Drawing.Point(0, 3)
        Me.PanelDock.Name = "PanelDock"
        Me.PanelDock.Size = New System.Drawing.Size(240, 163)
        '
        'PanelTop
        '
        Me.PanelTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTop.Location = New System.Drawing.Point(0, 0)
        Me.PanelTop.Name = "PanelTop"
        Me.PanelTop.Size = New System.Drawing.Size(240, 3)
        '
        'PanelBottom
        '
        Me.PanelBottom.Controls.Add(Me.PnlNavigator)
        Me.PanelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBottom.Location = New System.Drawing.Point(0, 166)
        Me.PanelBottom.Name = "PanelBottom"
        Me.PanelBottom.Size = New System.Drawing.Size(240, 26)
        '
        'PnlNavigator
        '
        Me.PnlNavigator.Controls.Add(Me.lblOrdenamiento)
        Me.PnlNavigator.Controls.Add(Me.LblRange)
        Me.PnlNavigator.Controls.Add(Me.Panel3)
        Me.PnlNavigator.Controls.Add(Me.BtnNextRange)
        Me.PnlNavigator.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlNavigator.Location = New System.Drawing.Point(0, 2)
        Me.PnlNavigator.Name = "PnlNavigator"
        Me.PnlNavigator.Size = New System.Drawing.Size(240, 24)
        '
        'lblOrdenamiento
        '
        Me.lblOrdenamiento.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblOrdenamiento.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lblOrdenamiento.ForeColor = System.Drawing.Color.Gray
        Me.lblOrdenamiento.Location = New System.Drawing.Point(30, 12)
        Me.lblOrdenamiento.Name = "lblOrdenamiento"
        Me.lblOrdenamiento.Size = New System.Drawing.Size(180, 12)
        Me.lblOrdenamiento.Text = "SSS"
        Me.lblOrdenamiento.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblRange
        '
        Me.LblRange.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblRange.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblRange.ForeColor = System.Drawing.Color.Gray
        Me.LblRange.Location = New System.Drawing.Point(30, 0)
        Me.LblRange.Name = "LblRange"
        Me.LblRange.Size = New System.Drawing.Size(180, 12)
        Me.LblRange.Text = "0 - 0 de 0"
        Me.LblRange.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.BtnPreviousRange)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(30, 24)
        '
        'BtnPreviousRange
        '
        Me.BtnPreviousRange.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnPreviousRange.Enabled = False
        Me.BtnPreviousRange.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold)
        Me.BtnPreviousRange.Location = New System.Drawing.Point(0, 0)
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
        'PnlDescription
        '
        Me.PnlDescription.Controls.Add(Me.LblDescriptionValue)
        Me.PnlDescription.Controls.Add(Me.LblDescription)
        Me.PnlDescription.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlDescription.Location = New System.Drawing.Point(0, 16)
        Me.PnlDescription.Name = "PnlDescription"
        Me.PnlDescription.Size = New System.Drawing.Size(240, 29)
        '
        'LblDescriptionValue
        '
        Me.LblDescriptionValue.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblDescriptionValue.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblDescriptionValue.Location = New System.Drawing.Point(64, 0)
        Me.LblDescriptionValue.Multiline = True
        Me.LblDescriptionValue.Name = "LblDescriptionValue"
        Me.LblDescriptionValue.ReadOnly = True
        Me.LblDescriptionValue.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.LblDescriptionValue.Size = New System.Drawing.Size(176, 28)
        Me.LblDescriptionValue.TabIndex = 2
        Me.LblDescriptionValue.Text = "GALLETA SALTIN TACO x 12"
        '
        'LblDescription
        '
        Me.LblDescription.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblDescription.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblDescription.Location = New System.Drawing.Point(0, 0)
        Me.LblDescription.Name = "LblDescription"
        Me.LblDescription.Size = New System.Drawing.Size(64, 29)
        Me.LblDescription.Text = "Descripcion"
        Me.LblDescription.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlCode
        '
        Me.PnlCode.Controls.Add(Me.LblSkuValue)
        Me.PnlCode.Controls.Add(Me.LblSku)
        Me.PnlCode.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlCode.Location = New System.Drawing.Point(0, 0)
        Me.PnlCode.Name = "PnlCode"
        Me.PnlCode.Size = New System.Drawing.Size(240, 16)
        '
        'LblSkuValue
        '
        Me.LblSkuValue.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblSkuValue.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LblSkuValue.Location = New System.Drawing.Point(64, 0)
        Me.LblSkuValue.Name = "LblSkuValue"
        Me.LblSkuValue.Size = New System.Drawing.Size(176, 14)
        Me.LblSkuValue.Text = "12"
        '
        'LblSku
        '
        Me.LblSku.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblSku.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblSku.Location = New System.Drawing.Point(0, 0)
        Me.LblSku.Name = "LblSku"
        Me.LblSku.Size = New System.Drawing.Size(64, 16)
        Me.LblSku.Text = "Sku"
        Me.LblSku.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'dsConsulta
        '
        Me.dsConsulta.DataSetName = "ConsultaDataSet"
        Me.dsConsulta.Prefix = ""
        Me.dsConsulta.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ListView1
        '
        Me.ListView1.CheckBoxes = True
        Me.ListView1.ContextMenu = Me.ContextMenu1
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.FullRowSelect = True
        Me.ListView1.Location = New System.Drawing.Point(0, 0)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(240, 163)
        Me.ListView1.TabIndex = 21
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'MitAceptarForm
        '
        Me.MitAceptarForm.Text = "Aceptar"
        '
        'PickingOrderLineWcAsignLpnFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.PnlDetail)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelSuperior)
        Me.Menu = Me.mainMenu1
        Me.Name = "PickingOrderLineWcAsignLpnFrm"
        Me.Text = "AppName"
        Me.PanelSuperior.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.PnlDetail.ResumeLayout(False)
        Me.PanelControls.ResumeLayout(False)
        Me.PanelDock.ResumeLayout(False)
        Me.PanelBottom.ResumeLayout(False)
        Me.PnlNavigator.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.PnlDescription.ResumeLayout(False)
        Me.PnlCode.ResumeLayout(False)
        CType(Me.dsConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelSuperior As System.Windows.Forms.Panel
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents LblCurrentUser As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents MIBackForm As System.Windows.Forms.MenuItem
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents LblTaskPercent As System.Windows.Forms.Label
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MISelectLine As System.Windows.Forms.MenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LblTaskQtyEa As System.Windows.Forms.Label
    Friend WithEvents PnlDetail As System.Windows.Forms.Panel
    Friend WithEvents PnlDescription As System.Windows.Forms.Panel
    Friend WithEvents LblDescriptionValue As System.Windows.Forms.TextBox
    Friend WithEvents LblDescription As System.Windows.Forms.Label
    Friend WithEvents PnlCode As System.Windows.Forms.Panel
    Friend WithEvents LblSkuValue As System.Windows.Forms.Label
    Friend WithEvents LblSku As System.Windows.Forms.Label
    Friend WithEvents PanelControls As System.Windows.Forms.Panel
    Friend WithEvents PanelDock As System.Windows.Forms.Panel
    Friend WithEvents PanelTop As System.Windows.Forms.Panel
    Friend WithEvents PanelBottom As System.Windows.Forms.Panel
    Friend WithEvents PnlNavigator As System.Windows.Forms.Panel
    Friend WithEvents lblOrdenamiento As System.Windows.Forms.Label
    Friend WithEvents LblRange As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents BtnPreviousRange As System.Windows.Forms.Button
    Friend WithEvents BtnNextRange As System.Windows.Forms.Button
    Friend WithEvents dsConsulta As DalvoDex.ConsultaDataSet
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents MitAceptarForm As System.Windows.Forms.MenuItem
End Class
