<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ComboBoxControl
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.CmbLista = New System.Windows.Forms.ComboBox
        Me.LblNombre = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'CmbLista
        '
        Me.CmbLista.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbLista.Location = New System.Drawing.Point(80, 0)
        Me.CmbLista.Name = "CmbLista"
        Me.CmbLista.Size = New System.Drawing.Size(143, 22)
        Me.CmbLista.TabIndex = 40
        '
        'LblNombre
        '
        Me.LblNombre.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.LblNombre.Location = New System.Drawing.Point(3, 0)
        Me.LblNombre.Name = "LblNombre"
        Me.LblNombre.Size = New System.Drawing.Size(74, 23)
        Me.LblNombre.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ComboBoxControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.CmbLista)
        Me.Controls.Add(Me.LblNombre)
        Me.Name = "ComboBoxControl"
        Me.Size = New System.Drawing.Size(227, 23)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CmbLista As System.Windows.Forms.ComboBox
    Friend WithEvents LblNombre As System.Windows.Forms.Label

End Class
