' Stand-in for the WMS SOAP server (Business_Layer), which can't be had: not the real server.
' It listens on 127.0.0.1, reads the SOAP envelope, calls the Service method that SOAPAction names
' with the parameters of the same names, and answers with the result serialized by XmlSerializer.
' Its data sit in SQLite, made fresh at each start from wms.sql.
Imports System.Net
Imports System.Xml
Imports System.Xml.Serialization

Module Host
    Const Ns As String = "http://tempuri.org/"
    Private ReadOnly Serializers As New Dictionary(Of String, XmlSerializer)

    ' WmsStandIn.exe [port] [database file]
    Public Sub Main(ByVal args() As String)
        Dim port As String = If(args.Length > 0, args(0), "8090")
        Dim dbFile As String = If(args.Length > 1, args(1), Path.Combine(Path.GetTempPath(), "wms-standin-" & port & ".db"))
        Db.Create(dbFile, File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "wms.sql")))
        Dim listener As New HttpListener
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Console.WriteLine("WMS stand-in listening on http://127.0.0.1:" & port & "/")
        Do
            ' Requests are answered one at a time on this thread, so a slow call holds up every
            ' request behind it, unlike a service hosted in ASP.NET, which serves requests
            ' concurrently.
            Answer(listener.GetContext())
        Loop
    End Sub

    Private Function Serializer(ByVal type As Type, ByVal root As String) As XmlSerializer
        Dim key As String = type.FullName & "|" & root
        If Not Serializers.ContainsKey(key) Then
            Serializers(key) = New XmlSerializer(type, New XmlRootAttribute(root) With {.Namespace = Ns})
        End If
        Return Serializers(key)
    End Function

    Private Sub Answer(ByVal ctx As HttpListenerContext)
        Dim status As Integer = 200
        Dim body As String
        Dim name As String = ""
        Try
            Dim doc As New XmlDocument
            doc.Load(ctx.Request.InputStream)
            Dim soapBody As XmlElement = doc.DocumentElement.Item("Body", doc.DocumentElement.NamespaceURI)
            name = ctx.Request.Headers("SOAPAction").Trim(""""c)
            name = name.Substring(name.LastIndexOf("/"c) + 1)
            Dim m As Reflection.MethodInfo = GetType(Service).GetMethod(name)
            If m Is Nothing Then Throw New MissingMethodException("Server did not recognize the value of HTTP Header SOAPAction: " & name)
            Dim first As XmlElement = soapBody.ChildNodes.OfType(Of XmlElement)().FirstOrDefault()
            Dim wrapped As Boolean = first IsNot Nothing AndAlso first.LocalName = name
            Dim holder As XmlElement = If(wrapped, first, soapBody)
            Dim values As New List(Of Object)
            For Each p As Reflection.ParameterInfo In m.GetParameters()
                Dim el As XmlElement = holder.Item(p.Name, Ns)
                values.Add(If(el Is Nothing, If(p.ParameterType.IsValueType, Activator.CreateInstance(p.ParameterType), Nothing),
                              Serializer(p.ParameterType, p.Name).Deserialize(New XmlNodeReader(el))))
            Next
            Dim result As Object = m.Invoke(New Service, values.ToArray())
            Dim inner As String = ""
            If m.ReturnType IsNot GetType(Void) Then
                Dim sw As New StringWriter
                Using w As XmlWriter = XmlWriter.Create(sw, New XmlWriterSettings With {.OmitXmlDeclaration = True})
                    Serializer(m.ReturnType, name & "Result").Serialize(w, result)
                End Using
                inner = sw.ToString()
            End If
            body = If(wrapped, "<" & name & "Response xmlns=""" & Ns & """>" & inner & "</" & name & "Response>", inner)
        Catch ex As Exception
            If TypeOf ex Is Reflection.TargetInvocationException Then ex = ex.InnerException
            Console.Error.WriteLine(name & ": " & ex.ToString())
            status = 500
            body = "<soap:Fault><faultcode>soap:Server</faultcode><faultstring>" & System.Security.SecurityElement.Escape(ex.Message) & "</faultstring></soap:Fault>"
        End Try
        Dim bytes() As Byte = Text.Encoding.UTF8.GetBytes("<?xml version=""1.0"" encoding=""utf-8""?><soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/"" xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xmlns:xsd=""http://www.w3.org/2001/XMLSchema""><soap:Body>" & body & "</soap:Body></soap:Envelope>")
        ctx.Response.StatusCode = status
        ctx.Response.ContentType = "text/xml; charset=utf-8"
        ctx.Response.ContentLength64 = bytes.Length
        ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
        ctx.Response.Close()
    End Sub
End Module
