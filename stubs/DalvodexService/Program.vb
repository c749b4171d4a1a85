' Stand-in for the back-end SOAP service DalvodexAMService, which can't be had here.
' Listens on 127.0.0.1 only: SOAP POSTs at the proxy's path, plain GETs of the update files under /update/.
Imports System.IO
Imports System.Net

Module Program
    Public Const ServicePath As String = "/Dalvodex2WS-Model-context-root/DalvodexAMService"

    Sub Main(args As String())
        Dim port As Integer = If(args.Length > 0, Integer.Parse(args(0)), 9073)
        Dim baseDir As String = AppDomain.CurrentDomain.BaseDirectory
        Dim store As New Store(baseDir)
        Dim soap As New SoapDispatcher(New Operations(store, port))
        Dim updateDir As String = Path.Combine(baseDir, "update")

        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Console.WriteLine("listening on http://127.0.0.1:" & port & ServicePath)
        Console.Out.Flush()
        Do
            Dim ctx As HttpListenerContext = listener.GetContext()
            Try
                Dim p As String = ctx.Request.Url.AbsolutePath
                If ctx.Request.HttpMethod = "POST" AndAlso String.Equals(p, ServicePath, StringComparison.OrdinalIgnoreCase) Then
                    soap.Handle(ctx.Request, ctx.Response)
                ElseIf ctx.Request.HttpMethod = "GET" AndAlso p.StartsWith("/update/") Then
                    ServeFile(ctx.Response, updateDir, p.Substring("/update/".Length))
                Else
                    ctx.Response.StatusCode = 404
                End If
            Catch ex As Exception
                Console.Error.WriteLine(ex.ToString())
                ctx.Response.StatusCode = 500
            Finally
                ctx.Response.Close()
            End Try
        Loop
    End Sub

    ''' <summary>Sends one file of the update folder; only plain names, nothing outside the folder.</summary>
    Private Sub ServeFile(resp As HttpListenerResponse, dir As String, name As String)
        name = Uri.UnescapeDataString(name)
        Dim file As String = Path.Combine(dir, name)
        If name = "" OrElse name <> Path.GetFileName(name) OrElse Not IO.File.Exists(file) Then
            resp.StatusCode = 404
            Return
        End If
        Dim bytes As Byte() = IO.File.ReadAllBytes(file)
        Select Case Path.GetExtension(name).ToLowerInvariant()
            Case ".xml" : resp.ContentType = "text/xml"
            Case ".txt" : resp.ContentType = "text/plain"
            Case Else : resp.ContentType = "application/octet-stream"
        End Select
        resp.ContentLength64 = bytes.Length
        resp.OutputStream.Write(bytes, 0, bytes.Length)
    End Sub
End Module
