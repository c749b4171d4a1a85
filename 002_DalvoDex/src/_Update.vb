Imports System.Net
Imports System.Reflection
Imports System.IO

''' <summary>
''' Checks for and downloads an application update over HTTP. GetInfoUpdateFtp fetches FileInfo.txt
''' from Url into the temp folder and builds an InfoUpdate from the first line with more than two
''' semicolon-separated fields. That InfoUpdate marks itself Instalado or Pendiente by comparing its
''' version with the running assembly. updateFile then downloads the named file into the entry's
''' folder, reporting progress on a ProgressBar and a Label. GetInfoNodesHttp separately replaces
''' the nodes file next to the executable. Url starts empty and must be set before either download
''' runs.
''' </summary>
Module _Update

    ''' <summary>
    ''' One update entry: file name, version text (atributos), target folder, size in bytes and
    ''' install state.
    ''' </summary>
    Class InfoUpdate

        Private _nombre As String
        Private _atributos As String
        Private _path As String
        Private _size As Int32
        Private _estado As TipoUpdate

        ''' <summary>
        ''' The size arrives as text, and CType throws when it is not numeric.
        ''' </summary>
        Public Sub New(ByVal nombre As String, ByVal atributos As String, ByVal path As String, ByVal size As String, ByVal estado As TipoUpdate)
            _nombre = nombre
            _atributos = atributos
            _path = path
            _size = CType(size, Integer)
            _estado = estado
        End Sub

        Public Sub New(ByVal o As String)
            Dim props() As String = o.Split(";")
            _nombre = props(0)
            _atributos = props(1)
            _path = props(2)
            _size = props(3)
            _estado = TipoUpdate.Pendiente

            If (GetVersion(_atributos) <= GetVersion(cabVersion)) Then
                _estado = TipoUpdate.Instalado
            End If

            ' When the target folder does not exist on the device, the download goes to the temp
            ' folder instead.
            If Not Directory.Exists(_path) Then
                _path = pathTemp
            End If

        End Sub

        Private Function GetVersion(ByVal Version As String) As Long
            Try
                Dim total As Long = 0
                Dim i As Int32 = 0
                Dim multiplier(4) As Long
                multiplier(0) = 1000000000000000
                multiplier(1) = 10000000000
                multiplier(2) = 100000
                multiplier(3) = 1

                For Each l As String In Version.Split(".")
                    total = total + (Int32.Parse(l) * multiplier(i))
                    i = i + 1
                Next
                Return total
            Catch ex As System.Exception
                Return 0
            End Try
        End Function

        Public Property nombre() As String
            Get
                Return _nombre
            End Get
            Set(ByVal Value As String)
                _nombre = Value
            End Set
        End Property

        Public Property atributos() As String
            Get
                Return _atributos
            End Get
            Set(ByVal Value As String)
                _atributos = Value
            End Set
        End Property

        Public Property path() As String
            Get
                Return _path
            End Get
            Set(ByVal Value As String)
                _path = Value
            End Set
        End Property

        Public Property size() As Int32
            Get
                Return _size
            End Get
            Set(ByVal Value As Int32)
                _size = Value
            End Set
        End Property

        Public Property estado() As TipoUpdate
            Get
                Return _estado
            End Get
            Set(ByVal Value As TipoUpdate)
                _estado = Value
            End Set
        End Property

        ''' <summary>
        ''' Display text: Pendiente shows "N/D", and any other value shows an empty string.
        ''' </summary>
        Public ReadOnly Property estadox() As String
            Get
                Select Case _estado
                    Case TipoUpdate.Instalado : Return "Instalado"
                    Case TipoUpdate.Pendiente : Return "N/D"
                    Case Else : Return ""
                End Select
            End Get
        End Property
    End Class

    Public Enum TipoUpdate

        Instalado = 0
        Pendiente = 1

    End Enum

    Private fileInfo As String = "FileInfo.txt"
    ''' <summary>
    ''' Requests are built as Url + file name, so Url needs its trailing separator.
    ''' </summary>
    Public Url As String = ""
    Public NodeName As String = "Cali"
    Public NodeValue As String = "http://node1.logistics.example:9073/Dalvodex2WS-Model-context-root/DalvodexAMService"
    Private pathTemp As String = Path.GetTempPath()
    ''' <summary>
    ''' Running assembly version, used as the baseline in InfoUpdate's comparison.
    ''' </summary>
    Public cabVersion As String = Assembly.GetExecutingAssembly().GetName().Version.ToString
    Public fileCab As String = "Dalvodex2.CAB"
    Public HTResources As Hashtable = New Hashtable()
    Public NodesInfo As String = "NodesMobile.xml"
    Public configFile As String = Path.Combine(Path.GetDirectoryName(Assembly.GetExecutingAssembly().Location), "app.config")
    Public updateDevice As Boolean = False

    ''' <summary>
    ''' Progress is counted in units of 1000 bytes. A size of 150000 gives Maximum 150. This request
    ''' leaves Proxy at its default, unlike the other two downloads. Errors are rethrown to the
    ''' caller.
    ''' </summary>
    Public Sub updateFile(ByVal o As InfoUpdate, ByRef ProgressBarParcial As ProgressBar, ByRef label As Label)
        Try
            ProgressBarParcial.Value = 0
            ProgressBarParcial.Maximum = o.size / 1000
            Dim ant As Double
            Dim request As WebRequest = WebRequest.Create(Url + o.nombre)
            Using response As WebResponse = request.GetResponse()
                Using stream As IO.Stream = response.GetResponseStream()
                    ' A Byte array declared with (1024) has 1025 elements, so each read takes up
                    ' to 1025 bytes.
                    Dim buffer(1024) As Byte
                    Dim readBytes As Int32 = stream.Read(buffer, 0, buffer.Length)
                    ' Only the file name part of the name in the info file is used, so the file
                    ' stays in its folder.
                    Dim localFile As String = o.path + Path.GetFileName(o.nombre)
                    If IO.File.Exists(localFile) Then
                        IO.File.Delete(localFile)
                    End If
                    ' CreateNew throws if the file exists, which is why any old copy is deleted
                    ' just before.
                    Dim localStream As New IO.FileStream(localFile, IO.FileMode.CreateNew, IO.FileAccess.ReadWrite, IO.FileShare.ReadWrite)
                    Do While (readBytes > 0)
                        localStream.Write(buffer, 0, readBytes)
                        readBytes = stream.Read(buffer, 0, buffer.Length)
                        ' The bar advances by the size of the read just made, rounded when stored
                        ' in the integer Value. A full chunk adds 1.025, which becomes 1. Steps
                        ' that would pass Maximum are skipped, so the bar never overflows.
                        ant = readBytes / 1000
                        If (ProgressBarParcial.Value + ant) <= ProgressBarParcial.Maximum Then
                            ProgressBarParcial.Value += ant
                        End If
                        label.Text = String.Format("{0}{1}Descargando {2} KB de {3} KB", o.nombre, vbCrLf, ProgressBarParcial.Value, ProgressBarParcial.Maximum)
                        label.Refresh()
                    Loop

                    localStream.Close()
                End Using
            End Using

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Downloads the address in the "NodesFile" setting, trimmed, to NodesMobile.xml beside the
    ''' executable. Failures are only written to Debug, so the caller cannot tell whether the
    ''' download worked. If a failure happens after the old file was deleted, no nodes file remains.
    ''' </summary>
    Public Sub GetInfoNodesHttp()
        Try

            Dim request As WebRequest = WebRequest.Create(_MobileConfiguration.Settings("NodesFile").Trim())

            If UseProxy Then
                request.Proxy = WebProxy
            Else
                request.Proxy = Nothing
            End If

            Using response As WebResponse = request.GetResponse()
                Using stream As IO.Stream = response.GetResponseStream()
                    Dim buffer(1024) As Byte
                    Dim readBytes As Int32 = stream.Read(buffer, 0, buffer.Length)
                    If IO.File.Exists(Path.Combine(Path.GetDirectoryName(Assembly.GetExecutingAssembly().Location), NodesInfo)) Then
                        IO.File.Delete(Path.Combine(Path.GetDirectoryName(Assembly.GetExecutingAssembly().Location), NodesInfo))
                    End If
                    Dim localStream As New IO.FileStream(Path.Combine(Path.GetDirectoryName(Assembly.GetExecutingAssembly().Location), NodesInfo), IO.FileMode.CreateNew, IO.FileAccess.ReadWrite, IO.FileShare.ReadWrite)
                    Do While (readBytes > 0)
                        localStream.Write(buffer, 0, readBytes)
                        readBytes = stream.Read(buffer, 0, buffer.Length)
                    Loop

                    localStream.Close()
                End Using
            End Using

        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Saves FileInfo.txt to the temp folder, then reads it back line by line. It returns Nothing
    ''' when no line has more than two fields. Exceptions propagate to the caller.
    ''' </summary>
    Public Function GetInfoUpdateFtp() As InfoUpdate
        Try
            Dim o As InfoUpdate = Nothing
            Dim request As WebRequest = WebRequest.Create(Url + fileInfo)

            If UseProxy Then
                request.Proxy = WebProxy
            Else
                request.Proxy = Nothing
            End If

            Using response As WebResponse = request.GetResponse()
                Using stream As IO.Stream = response.GetResponseStream()
                    Dim buffer(1024) As Byte
                    Dim readBytes As Int32 = stream.Read(buffer, 0, buffer.Length)
                    If IO.File.Exists(pathTemp + "\" + fileInfo) Then
                        IO.File.Delete(pathTemp + "\" + fileInfo)
                    End If
                    Dim localStream As New IO.FileStream(pathTemp + "\" + fileInfo, IO.FileMode.CreateNew, IO.FileAccess.ReadWrite, IO.FileShare.ReadWrite)
                    Do While (readBytes > 0)
                        localStream.Write(buffer, 0, readBytes)
                        readBytes = stream.Read(buffer, 0, buffer.Length)
                    Loop
                    localStream.Close()

                    Dim st As StreamReader = IO.File.OpenText(pathTemp + "\" + fileInfo)
                    Dim line As String

                    While Not (st.EndOfStream)
                        line = st.ReadLine()
                        ' Only the first line with at least three fields is used. InfoUpdate then
                        ' reads a fourth field, so a line with exactly three fields throws there.
                        If line.Split(";").Length > 2 Then
                            o = New InfoUpdate(line)
                            Exit While
                        End If
                    End While
                    st.Close()

                    Return o

                End Using
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Module
