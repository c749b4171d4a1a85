<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CtlQueryLocation
    Inherits System.Windows.Forms.UserControl

    'UserControl1 reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.PanelControls = New System.Windows.Forms.Panel
        Me.PanelDock = New System.Windows.Forms.Panel
        Me.dtgResultado = New System.Windows.Forms.DataGrid
        Me.PanelTop = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.PanelBottom = New System.Windows.Forms.Panel
        Me.PnlNavigator = New System.Windows.Forms.Panel
        Me.lblOrdenamiento = New System.Windows.Forms.Label
        Me.LblRange = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.BtnPreviousRange = New System.Windows.Forms.Button
        Me.BtnNextRange = New System.Windows.Forms.Button
        Me.bsResultado = New System.Windows.Forms.BindingSource(Me.components)
        Me.dsConsulta = New DalvoDex.ConsultaDataSet
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.btnOrdenAscendente = New System.Windows.Forms.MenuItem
        Me.btnOrdenDescendente = New System.Windows.Forms.MenuItem
        Me.btnRestaurar = New System.Windows.Forms.MenuItem
        Me.btnBuscarUbicacion = New System.Windows.Forms.Button
        Me.txtCodigo = New System.Windows.Forms.TextBox
        Me.label1 = New System.Windows.Forms.Label
        Me.PanelControls.SuspendLayout()
        Me.PanelDock.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        Me.PanelBottom.SuspendLayout()
        Me.PnlNavigator.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.bsResultado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControls
        '
        Me.PanelControls.Controls.Add(Me.PanelDock)
        Me.PanelControls.Controls.Add(Me.PanelTop)
        Me.PanelControls.Controls.Add(Me.PanelBottom)
        Me.PanelControls.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControls.Location = New System.Drawing.Point(0, 0)
        Me.PanelControls.Name = "PanelControls"
        Me.PanelControls.Size = New System.Drawing.Size(239, 160)
        '
        'PanelDock
        '
        Me.PanelDock.Controls.Add(Me.dtgResultado)
        Me.PanelDock.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelDock.Location = New System.Drawing.Point(0, 33)
        Me.PanelDock.Name = "PanelDock"
        Me.PanelDock.Size = New System.Drawing.Size(239, 101)
        '
        'dtgResultado
        '
        Me.dtgResultado.BackgroundColor = System.Drawing.Color.White
        Me.dtgResultado.ContextMenu = Me.contextMenu1
        Me.dtgResultado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgResultado.Location = New System.Drawing.Point(0, 0)
        Me.dtgResultado.Name = "dtgResultado"
        Me.dtgResultado.RowHeadersVisible = False
        Me.dtgResultado.Size = New System.Drawing.Size(239, 101)
        Me.dtgResultado.TabIndex = 20
        '
        'PanelTop
        '
        Me.PanelTop.Controls.Add(Me.btnBuscarUbicacion)
        Me.PanelTop.Controls.Add(Me.txtCodigo)
        Me.PanelTop.Controls.Add(Me.label1)
        Me.PanelTop.Controls.Add(Me.Panel4)
        Me.PanelTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTop.Location = New System.Drawing.Point(0, 0)
        Me.PanelTop.Name = "PanelTop"
        Me.PanelTop.Size = New System.Drawing.Size(239, 33)
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Black
        Me.Panel4.Location = New System.Drawing.Point(2, 29)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(234, 1)
        '
        'PanelBottom
        '
        Me.PanelBottom.Controls.Add(Me.PnlNavigator)
        Me.PanelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBottom.Location = New System.Drawing.Point(0, 134)
        Me.PanelBottom.Name = "PanelBottom"
        Me.PanelBottom.Size = New System.Drawing.Size(239, 26)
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
        Me.PnlNavigator.Size = New System.Drawing.Size(239, 24)
        '
        'lblOrdenamiento
        '
        Me.lblOrdenamiento.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblOrdenamiento.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lblOrdenamiento.ForeColor = System.Drawing.Color.Gray
        Me.lblOrdenamiento.Location = New System.Drawing.Point(30, 12)
        Me.lblOrdenamiento.Name = "lblOrdenamiento"
        Me.lblOrdenamiento.Size = New System.Drawing.Size(179, 12)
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
        Me.LblRange.Size = New System.Drawing.Size(179, 12)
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
        Me.BtnPreviousRange.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold)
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
        Me.BtnNextRange.Location = New System.Drawing.Point(209, 0)
        Me.BtnNextRange.Name = "BtnNextRange"
        Me.BtnNextRange.Size = New System.Drawing.Size(30, 24)
        Me.BtnNextRange.TabIndex = 24
        Me.BtnNextRange.Text = ">"
        '
        'bsResultado
        '
        Me.bsResultado.DataMember = "materiales"
        '
        'dsConsulta
        '
        Me.dsConsulta.DataSetName = "ConsultaDataSet"
        Me.dsConsulta.Prefix = ""
        Me.dsConsulta.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'contextMenu1
        '
        Me.contextMenu1.MenuItems.Add(Me.btnOrdenAscendente)
        Me.contextMenu1.MenuItems.Add(Me.btnOrdenDescendente)
        Me.contextMenu1.MenuItems.Add(Me.btnRestaurar)
        '
        'btnOrdenAscendente
        '
        Me.btnOrdenAscendente.Text = "Ordenar Ascendente"
        '
        'btnOrdenDescendente
        '
        Me.btnOrdenDescendente.Text = "Ordenar Descendente"
        '
        'btnRestaurar
        '
        Me.btnRestaurar.Text = "Restaurar"
        '
        'btnBuscarUbicacion
        '
        Me.btnBuscarUbicacion.Location = New System.Drawing.Point(204, 4)
        Me.btnBuscarUbicacion.Name = "btnBuscarUbicacion"
        Me.btnBuscarUbicacion.Size = New System.Drawing.Size(32, 21)
        Me.btnBuscarUbicacion.TabIndex = 14
        Me.btnBuscarUbicacion.Text = "..."
        '
        'txtCodigo
        '
        Me.txtCodigo.Location = New System.Drawing.Point(52, 4)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.ReadOnly = True
        Me.txtCodigo.Size = New System.Drawing.Size(148, 21)
        Me.txtCodigo.TabIndex = 13
        '
        'label1
        '
        Me.label1.Location = New System.Drawing.Point(2, 6)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(54, 14)
        Me.label1.Text = "Codigo:"
        '
        'CtlQueryLocation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.PanelControls)
        Me.Name = "PnlQueryLocationContentControl"
        Me.Size = New System.Drawing.Size(239, 160)
        Me.PanelControls.ResumeLayout(False)
        Me.PanelDock.ResumeLayout(False)
        Me.PanelTop.ResumeLayout(False)
        Me.PanelBottom.ResumeLayout(False)
        Me.PnlNavigator.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.bsResultado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControls As System.Windows.Forms.Panel
    Friend WithEvents PanelTop As System.Windows.Forms.Panel
    Friend WithEvents PanelBottom As System.Windows.Forms.Panel
    Friend WithEvents PanelDock As System.Windows.Forms.Panel
    Private WithEvents dtgResultado As System.Windows.Forms.DataGrid
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents PnlNavigator As System.Windows.Forms.Panel
    Friend WithEvents lblOrdenamiento As System.Windows.Forms.Label
    Friend WithEvents LblRange As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents BtnPreviousRange As System.Windows.Forms.Button
    Friend WithEvents BtnNextRange As System.Windows.Forms.Button
    Private WithEvents bsResultado As System.Windows.Forms.BindingSource
    Friend WithEvents dsConsulta As DalvoDex.ConsultaDataSet
    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents btnOrdenAscendente As System.Windows.Forms.MenuItem
    Private WithEvents btnOrdenDescendente As System.Windows.Forms.MenuItem
    Private WithEvents btnRestaurar As System.Windows.Forms.MenuItem
    Friend WithEvents btnBuscarUbicacion As System.Windows.Forms.Button
    Private WithEvents txtCodigo As System.Windows.Forms.TextBox
    Private WithEvents label1 As System.Windows.Forms.Label
End Class
