''' <summary>
''' Holds three string values, Name, AllowNull and Check, which the constructor sets together and
''' read-write properties expose without any validation. AllowNull is a String, not a Boolean, so
''' this class gives no meaning to its text and does not limit which values it may hold.
''' </summary>
Public Class SchemaInfoDTO
    Private _Name As String
    Public Property Name() As String
        Get
            Return _Name
        End Get
        Set(ByVal value As String)
            _Name = value
        End Set
    End Property

    Private _AllowNull As String
    Public Property AllowNull() As String
        Get
            Return _AllowNull
        End Get
        Set(ByVal value As String)
            _AllowNull = value
        End Set
    End Property

    Private _Check As String
    Public Property Check() As String
        Get
            Return _Check
        End Get
        Set(ByVal value As String)
            _Check = value
        End Set
    End Property

    'Constructor
    Public Sub New(ByVal Name As String, ByVal AllowNull As String, ByVal Check As String)
        Me._Name = Name
        Me._AllowNull = AllowNull
        Me._Check = Check
    End Sub
End Class
