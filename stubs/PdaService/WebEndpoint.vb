' Stand-in for the restaurant's PDA service (which can't be had here), written from the client's
' callers: the SOAP 1.1 side. An HttpListener on the service URL (loopback only) takes the
' client's SQL_WEB_Komut(sq, TabloName) call in namespace http://service.example/ and answers
' SQL_WEB_KomutResponse/SQL_WEB_KomutResult. Reply lines are split by LF; XmlWriter escapes the
' text and keeps tabs and line breaks as they are.
Public Class WebEndpoint

    Private Const Ns As String = "http://service.example/"
    Private Const SoapNs As String = "http://schemas.xmlsoap.org/soap/envelope/"

    Private ReadOnly svc As Service
    Private ReadOnly url As Uri
    Private ReadOnly listener As New HttpListener

    Public Sub New(ByVal service As Service, ByVal serviceUrl As Uri)
        svc = service
        url = serviceUrl
        listener.Prefixes.Add("http://" & url.Authority & "/")
    End Sub

    Public Sub Start()
        listener.Start()
        Dim t As New Thread(AddressOf Serve)
        t.IsBackground = True
        t.Start()
    End Sub

    Private Sub Serve()
        Do
            Dim ctx As HttpListenerContext
            Try
                ctx = listener.GetContext()
            Catch
                Thread.Sleep(100)
                Continue Do
            End Try
            Try
                Answer(ctx)
            Catch
            End Try
            Try
                ctx.Response.Close()
            Catch
            End Try
        Loop
    End Sub

    Private Sub Answer(ByVal ctx As HttpListenerContext)
        Dim path As String = url.AbsolutePath.TrimEnd("/"c)
        If path <> "" AndAlso Not String.Equals(ctx.Request.Url.AbsolutePath.TrimEnd("/"c), path, StringComparison.OrdinalIgnoreCase) Then
            Send(ctx, 404, "text/plain; charset=utf-8", Encoding.UTF8.GetBytes("not found"))
            Return
        End If
        If ctx.Request.HttpMethod <> "POST" Then
            Send(ctx, 405, "text/plain; charset=utf-8", Encoding.UTF8.GetBytes("POST a SOAP 1.1 request"))
            Return
        End If

        Dim body As String
        Using rd As New StreamReader(ctx.Request.InputStream, Encoding.UTF8)
            body = rd.ReadToEnd()
        End Using

        Dim sq As String = Nothing
        Dim tableName As String = ""
        Try
            Dim doc As New XmlDocument
            doc.XmlResolver = Nothing
            doc.LoadXml(body)
            Dim call1 As XmlNodeList = doc.GetElementsByTagName("SQL_WEB_Komut", Ns)
            If call1.Count > 0 Then
                For Each n As XmlNode In call1(0).ChildNodes
                    If n.NodeType <> XmlNodeType.Element Then Continue For
                    If n.LocalName = "sq" Then sq = n.InnerText
                    If n.LocalName = "TabloName" Then tableName = n.InnerText
                Next
            End If
        Catch
            sq = Nothing
        End Try
        If sq Is Nothing Then
            Send(ctx, 500, "text/xml; charset=utf-8", Fault("Server did not recognize the request."))
            Return
        End If

        Dim result As String = svc.Handle(sq).ForWeb()
        Send(ctx, 200, "text/xml; charset=utf-8", Envelope(result))
    End Sub

    Private Shared Function Writer(ByVal ms As MemoryStream) As XmlWriter
        Dim s As New XmlWriterSettings
        s.Encoding = New UTF8Encoding(False)
        s.Indent = False
        s.NewLineHandling = NewLineHandling.None
        s.CheckCharacters = True
        Return XmlWriter.Create(ms, s)
    End Function

    Private Shared Function Envelope(ByVal result As String) As Byte()
        Using ms As New MemoryStream
            Using w As XmlWriter = Writer(ms)
                w.WriteStartDocument()
                w.WriteStartElement("soap", "Envelope", SoapNs)
                w.WriteAttributeString("xmlns", "xsi", Nothing, "http://www.w3.org/2001/XMLSchema-instance")
                w.WriteAttributeString("xmlns", "xsd", Nothing, "http://www.w3.org/2001/XMLSchema")
                w.WriteStartElement("Body", SoapNs)
                w.WriteStartElement("SQL_WEB_KomutResponse", Ns)
                w.WriteStartElement("SQL_WEB_KomutResult", Ns)
                w.WriteString(result)
                w.WriteFullEndElement()
                w.WriteEndElement()
                w.WriteEndElement()
                w.WriteEndElement()
                w.WriteEndDocument()
            End Using
            Return ms.ToArray()
        End Using
    End Function

    Private Shared Function Fault(ByVal message As String) As Byte()
        Using ms As New MemoryStream
            Using w As XmlWriter = Writer(ms)
                w.WriteStartDocument()
                w.WriteStartElement("soap", "Envelope", SoapNs)
                w.WriteStartElement("Body", SoapNs)
                w.WriteStartElement("Fault", SoapNs)
                w.WriteElementString("faultcode", "", "soap:Client")
                w.WriteElementString("faultstring", "", message)
                w.WriteEndElement()
                w.WriteEndElement()
                w.WriteEndElement()
                w.WriteEndDocument()
            End Using
            Return ms.ToArray()
        End Using
    End Function

    Private Shared Sub Send(ByVal ctx As HttpListenerContext, ByVal status As Integer, ByVal contentType As String, ByVal data As Byte())
        ctx.Response.StatusCode = status
        ctx.Response.ContentType = contentType
        ctx.Response.ContentLength64 = data.Length
        ctx.Response.OutputStream.Write(data, 0, data.Length)
    End Sub

End Class
