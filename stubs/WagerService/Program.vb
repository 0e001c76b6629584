' Stand-in for the wagering server: answers the SOAP 1.1 requests of MeldeVik.Service1 over
' HttpListener, with the client's own classes and XmlSerializer, from WagerData.xml and what the
' terminals send during the run.
Imports System.IO
Imports System.Net
Imports System.Reflection
Imports System.Text
Imports System.Xml
Imports System.Xml.Serialization

Public Module Program
    Public Const NS As String = "http://gws.galvatec.com/"
    Private Const SoapNS As String = "http://schemas.xmlsoap.org/soap/envelope/"

    ''' <summary>WagerService PORT [DATAFILE]: serves until killed.</summary>
    Sub Main(ByVal args() As String)
        Dim file As String = If(args.Length > 1, args(1), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "WagerData.xml"))
        Start(CInt(args(0)), New Wager(WagerData.Load(file)))
        Console.WriteLine("wager stand-in listening on port " & args(0))
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    ''' <summary>
    ''' Answers on a background thread. The prefix takes any host name, since the terminals reach
    ''' it as their proxy under the service's own address.
    ''' </summary>
    Public Function Start(ByVal port As Integer, ByVal server As Wager) As HttpListener
        Dim listener As New HttpListener
        listener.Prefixes.Add("http://*:" & port.ToString & "/")
        listener.Start()
        Dim th As New Threading.Thread(Sub()
                                           Do While listener.IsListening
                                               Dim ctx As HttpListenerContext
                                               Try
                                                   ctx = listener.GetContext()
                                               Catch
                                                   Exit Do
                                               End Try
                                               Try
                                                   Dim reply As Byte() = Answer(server, ctx.Request.Url.AbsolutePath, ctx.Request.InputStream)
                                                   ctx.Response.ContentType = "text/xml; charset=utf-8"
                                                   ctx.Response.OutputStream.Write(reply, 0, reply.Length)
                                               Catch ex As Exception
                                                   Console.WriteLine(ex.ToString)
                                                   ctx.Response.StatusCode = 500
                                               End Try
                                               ctx.Response.Close()
                                           Loop
                                       End Sub)
        th.IsBackground = True
        th.Start()
        Return listener
    End Function

    ''' <summary>
    ''' Reads the method and its parameters from the request body by the client's own signature of
    ''' that method, calls the same method of the stand-in and writes its result back.
    ''' </summary>
    Public Function Answer(ByVal server As Wager, ByVal path As String, ByVal body As Stream) As Byte()
        Dim doc As New XmlDocument
        doc.Load(body)
        Dim call1 As XmlElement = doc.GetElementsByTagName("Body", SoapNS)(0).FirstChild
        Dim client As MethodInfo = GetType(Service1).GetMethod(call1.LocalName)
        Dim args As New List(Of Object)
        For Each p As ParameterInfo In client.GetParameters()
            Dim el As XmlElement = call1.Item(p.Name, NS)
            If el Is Nothing Then
                args.Add(If(p.ParameterType.IsValueType, Activator.CreateInstance(p.ParameterType), Nothing))
            Else
                args.Add(Serializer(p.ParameterType, p.Name).Deserialize(New XmlNodeReader(el)))
            End If
        Next
        server.Community = path.Substring(path.LastIndexOf("/") + 1).Replace(".asmx", "").Substring(2).ToUpper
        Dim result As Object
        SyncLock server
            result = GetType(Wager).GetMethod(client.Name).Invoke(server, args.ToArray)
        End SyncLock

        Dim ms As New MemoryStream
        Using w As XmlWriter = XmlWriter.Create(ms, New XmlWriterSettings With {.Encoding = New UTF8Encoding(False)})
            w.WriteStartElement("soap", "Envelope", SoapNS)
            w.WriteStartElement("Body", SoapNS)
            w.WriteStartElement(client.Name & "Response", NS)
            If result IsNot Nothing Then Serializer(client.ReturnType, client.Name & "Result").Serialize(w, result)
            w.WriteEndElement() : w.WriteEndElement() : w.WriteEndElement()
        End Using
        Return ms.ToArray
    End Function

    Private ReadOnly cache As New Dictionary(Of String, XmlSerializer)

    Public Function Serializer(ByVal t As Type, ByVal name As String) As XmlSerializer
        Dim key As String = t.FullName & "/" & name
        If Not cache.ContainsKey(key) Then cache(key) = New XmlSerializer(t, Nothing, New Type() {}, New XmlRootAttribute(name) With {.Namespace = NS}, NS)
        Return cache(key)
    End Function
End Module
