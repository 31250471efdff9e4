' Part of the back-end stand-in: the HTTP side. One root prefix (Mono's listener matches prefix paths
' case-sensitively and the program upper-cases some URLs); the operation is told by the request element's name
' and namespace, the path's file name (BACKOFFICEWS.asmx, SAPWS.ASMX, ...) only breaks ties between services.
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Xml

''' <summary>
''' Builds a SOAP 1.1 responder over HttpListener: the constructor groups the proxy-derived
''' operations by request namespace plus element name and builds the Engine, then Start must run
''' before Stop, because it creates the listener and a background loop that hands each request to
''' Handle. Handle writes the whole envelope into memory first, so a failure in parsing, lookup or
''' the engine becomes a soap:Server fault with status 500 and an exact Content-Length.
''' </summary>
Public Class SoapServer
    Public ReadOnly Operations As List(Of Operation)
    Public ReadOnly Engine As Engine
    Private ReadOnly byElement As New Dictionary(Of String, List(Of Operation))
    Private listener As HttpListener
    Private Const SoapNs As String = "http://schemas.xmlsoap.org/soap/envelope/"

    Public Sub New(programPath As String, seedPath As String, routesPath As String, storePath As String, reset As Boolean)
        Operations = Operation.Load(programPath)
        For Each op In Operations
            Dim key = op.RequestNamespace & " " & op.RequestName
            If Not byElement.ContainsKey(key) Then byElement(key) = New List(Of Operation)
            byElement(key).Add(op)
        Next
        Engine = New Engine(seedPath, routesPath, storePath, reset)
    End Sub

    Public Sub Start(port As Integer)
        listener = New HttpListener()
        listener.Prefixes.Add("http://localhost:" & port & "/")
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Dim loopThread As New Threading.Thread(AddressOf Serve) With {.IsBackground = True}
        loopThread.Start()
    End Sub

    Public Sub [Stop]()
        listener.Stop()
    End Sub

    ' One request at a time: the engine and its store are not shared between threads.
    Private Sub Serve()
        Do While listener.IsListening
            Dim ctx As HttpListenerContext
            Try
                ctx = listener.GetContext()
            Catch ex As Exception
                Return
            End Try
            Try
                Handle(ctx)
            Catch ex As Exception
                Console.Error.WriteLine(ex.ToString())
            End Try
        Loop
    End Sub

    Private Sub Handle(ctx As HttpListenerContext)
        Dim status As Integer = 200
        Dim body As New MemoryStream()
        Dim settings As New XmlWriterSettings With {.Encoding = New UTF8Encoding(False)}
        Using writer = XmlWriter.Create(body, settings)
            writer.WriteStartDocument()
            writer.WriteStartElement("soap", "Envelope", SoapNs)
            writer.WriteAttributeString("xmlns", "xsi", Nothing, "http://www.w3.org/2001/XMLSchema-instance")
            writer.WriteAttributeString("xmlns", "xsd", Nothing, "http://www.w3.org/2001/XMLSchema")
            writer.WriteStartElement("soap", "Body", SoapNs)
            Try
                Using reader = XmlReader.Create(ctx.Request.InputStream, New XmlReaderSettings With {.IgnoreWhitespace = True})
                    reader.ReadToFollowing("Body", SoapNs)
                    reader.Read()
                    Do While reader.NodeType <> XmlNodeType.Element
                        reader.Read()
                    Loop
                    Dim op = Find(reader.LocalName, reader.NamespaceURI, ctx.Request.Url.AbsolutePath)
                    Dim args = op.ReadRequest(reader)
                    Dim result = Engine.Invoke(op, args)
                    Console.WriteLine(op.Service & "." & op.Name & "(" & String.Join(", ", args.Select(Function(a) If(a Is Nothing, "Nothing", a.ToString()))) & ")")
                    op.WriteResponse(writer, result)
                End Using
            Catch ex As Exception
                status = 500
                Dim inner = If(TypeOf ex Is InvalidOperationException AndAlso ex.InnerException IsNot Nothing, ex.InnerException, ex)
                Console.Error.WriteLine(inner.ToString())
                writer.WriteStartElement("soap", "Fault", SoapNs)
                writer.WriteElementString("faultcode", "soap:Server")
                writer.WriteElementString("faultstring", inner.Message)
                writer.WriteEndElement()
            End Try
            writer.WriteEndElement()
            writer.WriteEndElement()
            writer.WriteEndDocument()
        End Using
        ctx.Response.StatusCode = status
        ' Each answer closes its connection (Connection: close): the listener drops a kept-alive connection left idle
        ' about 15 s, and a client reusing one just dropped gets an error or waits for an answer that never comes.
        ctx.Response.KeepAlive = False
        ctx.Response.ContentType = "text/xml; charset=utf-8"
        ctx.Response.ContentLength64 = body.Length
        body.WriteTo(ctx.Response.OutputStream)
        ctx.Response.OutputStream.Close()
    End Sub

    Private Function Find(name As String, ns As String, path As String) As Operation
        Dim ops As List(Of Operation) = Nothing
        If Not byElement.TryGetValue(ns & " " & name, ops) Then Throw New InvalidDataException("Unknown operation " & ns & ":" & name)
        Dim service = IO.Path.GetFileNameWithoutExtension(path)
        Return If(ops.FirstOrDefault(Function(o) String.Equals(o.Service, service, StringComparison.OrdinalIgnoreCase)), ops(0))
    End Function

End Class
