''' <summary>
''' Holds the header data of an inbound order together with its detail, as a property bag with no
''' validation or behaviour of its own. Each property reads and writes one private field directly,
''' so values come back as they were set. The constructor creates an empty ConsultaDataSet, so
''' dsDetalle is usable right after construction until a caller assigns another set or Nothing.
''' Dates, references and status are kept as text, while order number, supplier code and entry type
''' are exposed as 64-bit integers.
''' </summary>
Public Class InboundOrder

#Region "Properties"

    ''' <summary>
    ''' Starts at zero; the Double literal is converted to Int64 when assigned.
    ''' </summary>
    Private _Pedido As Int64 = CDbl(0)
    Private _Documento As String = String.Empty
    Private _RefCliente As String = String.Empty
    Private _OrdenCompra As String = String.Empty
    Private _Factura As String = String.Empty
    ''' <summary>
    ''' Both dates are held as plain text, so no format is enforced here and callers decide how to
    ''' parse them.
    ''' </summary>
    Private _FechaPedido As String = String.Empty
    Private _FechaServicio As String = String.Empty
    ''' <summary>
    ''' Kept as text even though CodigoProveedor exposes it as Int64; the default "0" reads back as
    ''' 0.
    ''' </summary>
    Private _CodigoProveedor As String = "0"
    Private _Proveedor As String = String.Empty
    Private _CodigoEstado As String = String.Empty
    Private _Estado As String = String.Empty
    Private _CodigoTipoEntrada As Int64 = 0
    Private _NombreTipoEntrada As String = String.Empty
    Private _Notas As String = String.Empty
    Private _dsDetalle As ConsultaDataSet = Nothing
    ''' <summary>
    ''' Unlike the other text fields this starts as Nothing rather than an empty string, so Lineas
    ''' returns Nothing until something is assigned.
    ''' </summary>
    Private _Lineas As String = Nothing

    Public Sub New()
        _dsDetalle = New ConsultaDataSet()
    End Sub

    Public Property Pedido() As Int64
        Get
            Return _Pedido
        End Get
        Set(ByVal value As Int64)
            _Pedido = value
        End Set
    End Property

    Public Property Documento() As String
        Get
            Return _Documento
        End Get
        Set(ByVal value As String)
            _Documento = value
        End Set
    End Property


    Public Property RefCliente() As String
        Get
            Return _RefCliente
        End Get
        Set(ByVal value As String)
            _RefCliente = value
        End Set
    End Property


    Public Property OrdenCompra() As String
        Get
            Return _OrdenCompra
        End Get
        Set(ByVal value As String)
            _OrdenCompra = value
        End Set
    End Property

    Public Property Factura() As String
        Get
            Return _Factura
        End Get
        Set(ByVal value As String)
            _Factura = value
        End Set
    End Property

    Public Property FechaPedido() As String
        Get
            Return _FechaPedido
        End Get
        Set(ByVal value As String)
            _FechaPedido = value
        End Set
    End Property

    Public Property FechaServicio() As String
        Get
            Return _FechaServicio
        End Get
        Set(ByVal value As String)
            _FechaServicio = value
        End Set
    End Property

    ''' <summary>
    ''' The getter converts the stored string to Int64 and the setter converts the number back to
    ''' text. For example, setting 42 stores "42" and reading then returns 42. This setter is the
    ''' only writer of the field, so it holds either the default or a converted number.
    ''' </summary>
    Public Property CodigoProveedor() As Int64
        Get
            Return _CodigoProveedor
        End Get
        Set(ByVal value As Int64)
            _CodigoProveedor = value
        End Set
    End Property


    Public Property Proveedor() As String
        Get
            Return _Proveedor
        End Get
        Set(ByVal value As String)
            _Proveedor = value
        End Set
    End Property

    Public Property CodigoEstado() As String
        Get
            Return _CodigoEstado
        End Get
        Set(ByVal value As String)
            _CodigoEstado = value
        End Set
    End Property


    Public Property Estado() As String
        Get
            Return _Estado
        End Get
        Set(ByVal value As String)
            _Estado = value
        End Set
    End Property

    Public Property CodigoTipoEntrada() As Int64
        Get
            Return _CodigoTipoEntrada
        End Get
        Set(ByVal value As Int64)
            _CodigoTipoEntrada = value
        End Set
    End Property

    Public Property NombreTipoEntrada() As String
        Get
            Return _NombreTipoEntrada
        End Get
        Set(ByVal value As String)
            _NombreTipoEntrada = value
        End Set
    End Property

    Public Property Notas() As String
        Get
            Return _Notas
        End Get
        Set(ByVal value As String)
            _Notas = value
        End Set
    End Property


    ''' <summary>
    ''' Assigning here replaces the set created by the constructor. Assigning Nothing leaves the
    ''' order without a detail set, so readers would need to check for Nothing.
    ''' </summary>
    Public Property dsDetalle() As ConsultaDataSet
        Get
            Return _dsDetalle
        End Get
        Set(ByVal value As ConsultaDataSet)
            _dsDetalle = value
        End Set
    End Property

    Public Property Lineas() As String
        Get
            Return _Lineas
        End Get
        Set(ByVal value As String)
            _Lineas = value
        End Set
    End Property

#End Region


End Class
