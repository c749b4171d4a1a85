<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PruebasFrm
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
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.dtgLpnItems = New System.Windows.Forms.DataGrid
        Me.dsConsulta = New DalvoDex.ConsultaDataSet
        Me.txtCodigo = New System.Windows.Forms.TextBox
        CType(Me.dsConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dtgLpnItems
        '
        Me.dtgLpnItems.BackgroundColor = System.Drawing.Color.White
        Me.dtgLpnItems.Location = New System.Drawing.Point(3, 35)
        Me.dtgLpnItems.Name = "dtgLpnItems"
        Me.dtgLpnItems.Size = New System.Drawing.Size(234, 230)
        Me.dtgLpnItems.TabIndex = 0
        '
        'dsConsulta
        '
        Me.dsConsulta.DataSetName = "ConsultaDataSet"
        Me.dsConsulta.Prefix = ""
        Me.dsConsulta.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'txtCodigo
        '
        Me.txtCodigo.Location = New System.Drawing.Point(3, 8)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Size = New System.Drawing.Size(234, 21)
        Me.txtCodigo.TabIndex = 1
        '
        'PruebasFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.txtCodigo)
        Me.Controls.Add(Me.dtgLpnItems)
        Me.Menu = Me.mainMenu1
        Me.Name = "PruebasFrm"
        Me.Text = "PruebasFrm"
        CType(Me.dsConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dtgLpnItems As System.Windows.Forms.DataGrid
    Friend WithEvents dsConsulta As DalvoDex.ConsultaDataSet
    Friend WithEvents txtCodigo As System.Windows.Forms.TextBox

End Class
