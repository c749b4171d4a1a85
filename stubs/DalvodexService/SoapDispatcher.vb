' Stand-in for the back-end SOAP service DalvodexAMService, which can't be had here.
' Reads and writes SOAP 1.1 document/literal wrapped messages through the client proxy's own declarations:
' each proxy method with SoapDocumentMethodAttribute gives the request and response mappings, and the
' Operations method of the same name does the work.
Imports System.IO
Imports System.Net
Imports System.Reflection
Imports System.Text
Imports System.Web.Services.Protocols
Imports System.Xml
Imports System.Xml.Serialization

Public Class SoapDispatcher
    Private Const SoapNs As String = "http://schemas.xmlsoap.org/soap/envelope/"

    Private Class Operation
        Public Impl As MethodInfo
        Public HasResult As Boolean
        Public Request As XmlSerializer
        Public Response As XmlSerializer
    End Class

    Private ReadOnly _impl As Object
    Private ReadOnly _byAction As New Dictionary(Of String, Operation)
    Private ReadOnly _byElement As New Dictionary(Of String, Operation)

    Public Sub New(impl As Object)
        _impl = impl
        Dim importer As New XmlReflectionImporter()
        For Each m As MethodInfo In GetType(BrireRa.DalvodexAMService).GetMethods()
            Dim a = CType(Attribute.GetCustomAttribute(m, GetType(SoapDocumentMethodAttribute)), SoapDocumentMethodAttribute)
            Dim target As MethodInfo = impl.GetType().GetMethod(m.Name)
            ' A proxy method with no Operations method of the same name is left out of both lookup
            ' tables, so a call to it ends in the SOAP fault thrown in Handle, whereas the service
            ' the proxy declares would answer it.
            If a Is Nothing OrElse target Is Nothing Then Continue For

            Dim inMembers = m.GetParameters().Select(Function(p) New XmlReflectionMember With {
                .MemberName = p.Name, .MemberType = p.ParameterType, .XmlAttributes = New XmlAttributes(p)}).ToArray()
            Dim outMembers As XmlReflectionMember() = {}
            If m.ReturnType IsNot GetType(Void) Then
                outMembers = {New XmlReflectionMember With {.MemberName = m.Name & "Result", .MemberType = m.ReturnType,
                                                            .XmlAttributes = New XmlAttributes(m.ReturnTypeCustomAttributes)}}
            End If
            Dim requestName As String = If(String.IsNullOrEmpty(a.RequestElementName), m.Name, a.RequestElementName)
            Dim responseName As String = If(String.IsNullOrEmpty(a.ResponseElementName), m.Name & "Response", a.ResponseElementName)
            Dim maps As XmlMapping() = {importer.ImportMembersMapping(requestName, a.RequestNamespace, inMembers, True),
                                        importer.ImportMembersMapping(responseName, a.ResponseNamespace, outMembers, True)}
            ' Distinct keys: by default a mapping's key is built from its member types only, and the
            ' serializer refuses two mappings with the same key (e.g. one String in, one String out).
            maps(0).SetKey(m.Name & ":Request")
            maps(1).SetKey(m.Name & ":Response")
            Dim serializers As XmlSerializer() = XmlSerializer.FromMappings(maps)
            Dim op As New Operation With {.Impl = target, .HasResult = outMembers.Length > 0,
                                          .Request = serializers(0), .Response = serializers(1)}
            _byAction(a.Action) = op
            _byElement(requestName) = op
        Next
    End Sub

    Public Sub Handle(req As HttpListenerRequest, resp As HttpListenerResponse)
        Dim body As Byte()
        Dim status As Integer = 200
        Try
            Dim doc As New XmlDocument()
            doc.Load(req.InputStream)
            Dim nsm As New XmlNamespaceManager(doc.NameTable)
            nsm.AddNamespace("soap", SoapNs)
            Dim wrapper = CType(doc.SelectSingleNode("/soap:Envelope/soap:Body/*[1]", nsm), XmlElement)
            If wrapper Is Nothing Then Throw New InvalidOperationException("No SOAP body element")

            Dim action As String = If(req.Headers("SOAPAction"), "").Trim().Trim(""""c)
            Dim op As Operation = Nothing
            If Not _byAction.TryGetValue(action, op) AndAlso Not _byElement.TryGetValue(wrapper.LocalName, op) Then
                Throw New NotSupportedException("Operation not provided by this stand-in: " & wrapper.LocalName)
            End If

            Dim args = CType(op.Request.Deserialize(New XmlNodeReader(wrapper)), Object())
            Dim result As Object
            Try
                result = op.Impl.Invoke(_impl, args)
            Catch ex As TargetInvocationException When ex.InnerException IsNot Nothing
                Throw ex.InnerException
            End Try
            MarkSpecified(result)
            Dim values As Object() = If(op.HasResult, New Object() {result}, New Object() {})
            body = Envelope(Sub(w) op.Response.Serialize(w, values))
            Console.WriteLine(wrapper.LocalName & ": ok")
        Catch ex As Exception
            Console.WriteLine("fault: " & ex.Message)
            status = 500
            body = Envelope(Sub(w)
                                w.WriteStartElement("soap", "Fault", SoapNs)
                                w.WriteElementString("faultcode", "soap:Server")
                                w.WriteElementString("faultstring", ex.Message)
                                w.WriteEndElement()
                            End Sub)
        End Try
        resp.StatusCode = status
        resp.ContentType = "text/xml; charset=utf-8"
        resp.ContentLength64 = body.Length
        resp.OutputStream.Write(body, 0, body.Length)
    End Sub

    Private Shared Function Envelope(writeBody As Action(Of XmlWriter)) As Byte()
        Dim ms As New MemoryStream()
        Using w As XmlWriter = XmlWriter.Create(ms, New XmlWriterSettings With {.Encoding = New UTF8Encoding(False)})
            w.WriteStartDocument()
            w.WriteStartElement("soap", "Envelope", SoapNs)
            w.WriteAttributeString("xmlns", "xsi", Nothing, "http://www.w3.org/2001/XMLSchema-instance")
            w.WriteAttributeString("xmlns", "xsd", Nothing, "http://www.w3.org/2001/XMLSchema")
            w.WriteStartElement("soap", "Body", SoapNs)
            writeBody(w)
            w.WriteEndElement()
            w.WriteEndElement()
        End Using
        Return ms.ToArray()
    End Function

    ''' <summary>
    ''' XmlSerializer leaves out an element whose xxxSpecified flag is False, so every flag whose
    ''' value is present is set to True (arrays and nested proxy types included).
    ''' </summary>
    Public Shared Sub MarkSpecified(value As Object)
        If value Is Nothing Then Return
        If TypeOf value Is Array Then
            For Each item As Object In CType(value, Array)
                MarkSpecified(item)
            Next
            Return
        End If
        Dim t As Type = value.GetType()
        If t.Namespace <> GetType(BrireRa.DalvodexAMService).Namespace Then Return
        For Each p As PropertyInfo In t.GetProperties()
            If p.GetIndexParameters().Length > 0 Then Continue For
            If p.Name.EndsWith("Specified") AndAlso p.PropertyType Is GetType(Boolean) AndAlso p.CanWrite Then
                Dim target As PropertyInfo = t.GetProperty(p.Name.Substring(0, p.Name.Length - "Specified".Length))
                If target IsNot Nothing AndAlso target.GetValue(value, Nothing) IsNot Nothing Then p.SetValue(value, True, Nothing)
            ElseIf Not p.PropertyType.IsValueType AndAlso p.PropertyType IsNot GetType(String) Then
                MarkSpecified(p.GetValue(value, Nothing))
            End If
        Next
    End Sub
End Class
