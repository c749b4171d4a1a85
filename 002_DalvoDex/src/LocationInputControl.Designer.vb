<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LocationInputControl
    Inherits System.Windows.Forms.UserControl

    'UserControl invalida el método Dispose para limpiar la lista de componentes.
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
        Me.TxtInput = New System.Windows.Forms.TextBox()
        Me.lblLocation = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'TxtInput
        '
        Me.TxtInput.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.TxtInput.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtInput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtInput.Location = New System.Drawing.Point(0, 0)
        Me.TxtInput.Name = "TxtInput"
        Me.TxtInput.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtInput.Size = New System.Drawing.Size(178, 21)
        Me.TxtInput.TabIndex = 14
        '
        'lblLocation
        '
        Me.lblLocation.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.lblLocation.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblLocation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLocation.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lblLocation.Location = New System.Drawing.Point(0, 0)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Size = New System.Drawing.Size(178, 19)
        Me.lblLocation.TabIndex = 16
        '
        'LocationInputControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.TxtInput)
        Me.Controls.Add(Me.lblLocation)
        Me.Name = "LocationInputControl"
        Me.Size = New System.Drawing.Size(178, 21)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TxtInput As System.Windows.Forms.TextBox
    Friend WithEvents lblLocation As System.Windows.Forms.TextBox

End Class
