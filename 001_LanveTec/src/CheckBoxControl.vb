''' <summary>
''' Pairs a label with a check box and tags them with a caller-set Id. Each CheckState change of the
''' box raises CheckStateChanged with that Id and the current Checked value, whether the change
''' comes from a click or from setting Checked. Any exception from a listener is shown in a message
''' box instead of propagating.
''' </summary>
Public Class CheckBoxControl

    Public Event CheckStateChanged(ByVal Id As Long, ByVal Checked As Boolean)

    Private _Id As Long = 0

    Public Property Id() As Long
        Get
            Return _Id
        End Get
        Set(ByVal value As Long)
            _Id = value
        End Set
    End Property

    Public Property NameCheck() As String
        Get
            Return lblName.Text
        End Get
        Set(ByVal value As String)
            lblName.Text = value
        End Set
    End Property

    Public Property Checked() As Boolean
        Get
            Return chkChecked.Checked
        End Get
        Set(ByVal value As Boolean)
            chkChecked.Checked = value
        End Set
    End Property

    Private Sub chkChecked_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkChecked.CheckStateChanged
        Try
            RaiseEvent CheckStateChanged(Id, chkChecked.Checked)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
End Class
