<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CheckBoxControl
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
        Me.chkChecked = New System.Windows.Forms.CheckBox
        Me.lblName = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'chkChecked
        '
        Me.chkChecked.Dock = System.Windows.Forms.DockStyle.Right
        Me.chkChecked.Location = New System.Drawing.Point(189, 0)
        Me.chkChecked.Name = "chkChecked"
        Me.chkChecked.Size = New System.Drawing.Size(20, 20)
        Me.chkChecked.TabIndex = 1
        '
        'lblName
        '
        Me.lblName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblName.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lblName.Location = New System.Drawing.Point(0, 0)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(189, 20)
        Me.lblName.Text = "Nombre fsdfsfsfsfsfsfsfsf sdfsfsfsfsf"
        '
        'CheckBoxControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.chkChecked)
        Me.Name = "CheckBoxControl"
        Me.Size = New System.Drawing.Size(209, 20)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents chkChecked As System.Windows.Forms.CheckBox
    Friend WithEvents lblName As System.Windows.Forms.Label

End Class
