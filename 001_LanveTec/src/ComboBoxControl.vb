''' <summary>
''' Holds a label and a combo box, together with settings that calling code reads back: the list and
''' item ids, a default and label value, and Requerido and SoloLectura flags that start as "N". The
''' setting properties only store values, so setting them changes neither the label nor the combo,
''' and whoever fills the control must apply any rule they imply. Label and Combobox return the
''' child controls themselves for filling and reading. Assigning either only swaps the field
''' reference and leaves the control already on the surface in place.
''' </summary>
Public Class ComboBoxControl

    Private _LpnItemId As Long = 0
    Private _Requerido As String = "N"
    Private _SoloLectura As String = "N"
    Private _ValorPorDefecto As Long = 0
    Private _ValorEtiqueta As Long = 0
    Private _Id As Long = 0
    Private _IdLista As Long = 0
    Private _Nombre As String = String.Empty

    Public Property LpnItemId() As Long
        Get
            Return _LpnItemId
        End Get
        Set(ByVal value As Long)
            _LpnItemId = value
        End Set
    End Property

    Public Property Requerido() As String
        Get
            Return _Requerido
        End Get
        Set(ByVal value As String)
            _Requerido = value
        End Set
    End Property


    Public Property SoloLectura() As String
        Get
            Return _SoloLectura
        End Get
        Set(ByVal value As String)
            _SoloLectura = value
        End Set
    End Property

    Public Property ValorPorDefecto() As Long
        Get
            Return _ValorPorDefecto
        End Get
        Set(ByVal value As Long)
            _ValorPorDefecto = value
        End Set
    End Property

    Public Property ValorEtiqueta() As Long
        Get
            Return _ValorEtiqueta
        End Get
        Set(ByVal value As Long)
            _ValorEtiqueta = value
        End Set
    End Property

    Public Property Id() As Long
        Get
            Return _Id
        End Get
        Set(ByVal value As Long)
            _Id = value
        End Set
    End Property

    Public Property IdLista() As Long
        Get
            Return _IdLista
        End Get
        Set(ByVal value As Long)
            _IdLista = value
        End Set
    End Property

    Public Property Nombre() As String
        Get
            Return _Nombre
        End Get
        Set(ByVal value As String)
            _Nombre = value
        End Set
    End Property

    Public Property Label() As System.Windows.Forms.Label
        Get
            Return LblNombre
        End Get
        Set(ByVal value As System.Windows.Forms.Label)
            LblNombre = value
        End Set
    End Property

    Public Property Combobox() As System.Windows.Forms.ComboBox
        Get
            Return CmbLista
        End Get
        Set(ByVal value As System.Windows.Forms.ComboBox)
            CmbLista = value
        End Set
    End Property
End Class
