Imports System
Imports System.Windows.Forms
Imports System.Collections

''' <summary>
''' Turns raw error text into short Spanish alerts for the user. InitExcepciones fills the shared
''' HTExc table, whose keys are either error codes or fragments of exception text, each mapped to a
''' message. Until InitExcepciones runs, the table is empty and GetMessage returns its input
''' unchanged. GetMessage and Contains treat each key as a substring to look for in the incoming
''' text. Show passes the mapped text to a MessageBox titled "Alerta".
''' </summary>
Friend Module Excepciones

    Public HTExc As Hashtable = New Hashtable()

    ''' <summary>
    ''' Picks the longest key found anywhere in the message, so a specific fragment beats a shorter
    ''' general one. For example, "WebException: Unable to connect to the remote server" matches
    ''' both "WebException" (12 chars) and "Unable to connect to the remote server" (38 chars), and
    ''' the second one's text is returned. When two matching keys have equal length, the first one
    ''' in Hashtable enumeration order wins, and that order is not defined. A Nothing message throws
    ''' at IndexOf.
    ''' </summary>
    Public Function GetMessage(ByVal message As String) As String

        Dim mejor As String = Nothing
        For Each llave As String In HTExc.Keys
            If message.IndexOf(llave) >= 0 AndAlso (mejor Is Nothing OrElse llave.Length > mejor.Length) Then
                mejor = llave
            End If
        Next
        If Not mejor Is Nothing Then
            Return CType(HTExc(mejor), String)
        End If
        Return message

    End Function

    ''' <summary>
    ''' Stops at the first key that occurs in the message and does not look for the longest one,
    ''' unlike GetMessage.
    ''' </summary>
    Public Function Contains(ByVal message As String) As String

        For Each llave As String In HTExc.Keys
            If message.IndexOf(llave) >= 0 Then
                Return True
            End If
        Next
        Return False

    End Function

    ''' <summary>
    ''' Any message containing this fragment is dropped silently. Everything else is translated by
    ''' GetMessage before display. The integer buttons value is cast straight to MessageBoxButtons,
    ''' so it must be a valid member of that enum.
    ''' </summary>
    Public Sub Show(ByVal message As String, ByVal buttons As Integer, ByVal icon As MessageBoxIcon)
        If message.IndexOf("An error message cannot be displayed") >= 0 Then
            Return
        Else
            MessageBox.Show(GetMessage(message), "Alerta", CType(buttons, MessageBoxButtons), icon, MessageBoxDefaultButton.Button1)
        End If

    End Sub

    Public Sub InitExcepciones()
        Dim com As String
        ' The table is cleared first because Hashtable.Add throws on a duplicate key, so a second
        ' call would otherwise fail on "USR-010".
        Excepciones.HTExc.Clear()

        com = "USR-010"
        Excepciones.HTExc.Add(com, "Usuario no autorizado!")
        com = "PRD-002"
        Excepciones.HTExc.Add(com, "Producto no identificado!")
        com = "PAL-002"
        Excepciones.HTExc.Add(com, "Etiqueta no identificada!")
        com = "ETQ-004"
        Excepciones.HTExc.Add(com, "Etiqueta ya existe!")
        com = "UBC-002"
        Excepciones.HTExc.Add(com, "Ubicacion no identificada!")
        com = "OET-002"
        Excepciones.HTExc.Add(com, "No hay ordenes de entrada!")
        com = "ENT-018"
        Excepciones.HTExc.Add(com, "La cantidad recibida supera la cantidad total!")
        com = "OPK-002"
        Excepciones.HTExc.Add(com, "No hay ordenes de picking!")
        com = "PCK-101"
        Excepciones.HTExc.Add(com, "No hay mas lineas de de picking!")
        com = "OPC-002"
        Excepciones.HTExc.Add(com, "No hay ordenes de paleta completa!")
        com = "AUD-101"
        Excepciones.HTExc.Add(com, "No hay mas lineas de de picking!")
        com = "TAR-001"
        Excepciones.HTExc.Add(com, "Tarea incompleta!")
        com = "OIG-002"
        Excepciones.HTExc.Add(com, "No hay ordenes de inventario!")
        com = "IFS-010"
        Excepciones.HTExc.Add(com, "Existen etiquetas dobles en los saldos!")
        com = "OIG-011"
        Excepciones.HTExc.Add(com, "Orden de inventario no disponible")
        com = "INV-011"
        Excepciones.HTExc.Add(com, "La etiqueta ya existe con otra referencia !!!")

        ' From here on the keys are pieces of exception text, not codes. "WebException" catches
        ' any web failure, while the longer, more specific fragments win in GetMessage when both
        ' are present.
        com = "The remote name could not be resolved"
        Excepciones.HTExc.Add(com, "Servidor no disponible")
        com = "WebException"
        Excepciones.HTExc.Add(com, "Servidor no disponible")
        com = "Could not establish connection to network"
        Excepciones.HTExc.Add(com, "No se pudo establecer comunicacion GPRS")
        com = "Unable to connect to the remote server"
        Excepciones.HTExc.Add(com, "No se pudo establecer conexion con el servidor")
        com = "Unable to read data from the transport connection"
        Excepciones.HTExc.Add(com, "No se pudo transferir datos de la conexion")
        com = "(404) Not Found"
        Excepciones.HTExc.Add(com, "Actualizacion no disponible")
        com = "UnauthorizedAccessException"
        Excepciones.HTExc.Add(com, "Acceso Denegado - El recurso puede estar siendo usado o es de solo lectura")
        com = "The operation has timed-out."
        Excepciones.HTExc.Add(com, "Tiempo de espera agotado")
    End Sub

End Module
