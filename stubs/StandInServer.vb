Imports System.IO
Imports System.Net
Imports System.Text

''' <summary>
''' The one HTTP listener of the stand-ins: it hands each request to the stand-in that answers
''' under its path, and writes back what that stand-in replies.
''' </summary>
Public Class StandInServer

    Private ReadOnly listener As New HttpListener()

    Public Sub New(ByVal port As Integer)
        listener.Prefixes.Add(String.Format("http://127.0.0.1:{0}/", port))
        listener.Start()
        Dim loopThread As New Threading.Thread(AddressOf Listen) With {.IsBackground = True}
        loopThread.Start()
    End Sub

    Private Sub Listen()
        While listener.IsListening
            Dim context As HttpListenerContext = listener.GetContext()
            Threading.ThreadPool.QueueUserWorkItem(Sub() Answer(context))
        End While
    End Sub

    Private Sub Answer(ByVal context As HttpListenerContext)
        Dim request As HttpListenerRequest = context.Request
        Dim body As String
        Using reader As New StreamReader(request.InputStream, Encoding.UTF8)
            body = reader.ReadToEnd()
        End Using
        Dim path As String = request.Url.AbsolutePath.ToLowerInvariant()
        Dim reply As Reply
        Try
            Select Case True
                Case path = "/rest/v1/locations"
                    reply = BingRestStandIn.Locations(request)
                Case path.StartsWith("/rest/v1/routes/")
                    reply = BingRestStandIn.Routes(request)
                Case path = "/bing/geocode"
                    reply = BingSoapStandIn.Geocode(XElement.Parse(body))
                Case path = "/bing/route"
                    reply = BingSoapStandIn.CalculateRoute(XElement.Parse(body))
                Case path = "/map24/geocoder"
                    reply = NavTeqStandIn.SearchFree(XElement.Parse(body))
                Case path = "/map24/routing"
                    reply = NavTeqStandIn.CalculateRoute(XElement.Parse(body))
                Case path = "/itrak"
                    reply = ITrakStandIn.Answer(request)
                Case path = "/insight/vehicledata.asmx"
                    reply = StreetEagleStandIn.Answer(XElement.Parse(body))
                Case path = "/c3"
                    reply = C3StandIn.Answer(XElement.Parse(body))
                Case path = "/teletrac"
                    reply = TeletracStandIn.Answer(XElement.Parse(body))
                Case Else
                    reply = New Reply(404, "text/plain", "No stand-in answers at " & path)
            End Select
        Catch ex As Exception
            reply = New Reply(500, "text/plain", ex.ToString())
        End Try
        Dim bytes As Byte() = Encoding.UTF8.GetBytes(reply.Body)
        context.Response.StatusCode = reply.Status
        context.Response.ContentType = reply.ContentType & "; charset=utf-8"
        context.Response.ContentLength64 = bytes.Length
        context.Response.OutputStream.Write(bytes, 0, bytes.Length)
        context.Response.Close()
    End Sub

End Class

''' <summary>
''' What a stand-in answers: an HTTP status, a content type and the text of the body.
''' </summary>
Public Class Reply
    Public ReadOnly Status As Integer
    Public ReadOnly ContentType As String
    Public ReadOnly Body As String

    Public Sub New(ByVal status As Integer, ByVal contentType As String, ByVal body As String)
        Me.Status = status
        Me.ContentType = contentType
        Me.Body = body
    End Sub

    Public Shared Function Xml(ByVal status As Integer, ByVal document As XElement) As Reply
        Return New Reply(status, "text/xml", "<?xml version=""1.0"" encoding=""utf-8""?>" & document.ToString(SaveOptions.DisableFormatting))
    End Function

    ''' <summary>
    ''' A SOAP 1.1 envelope around the given body content.
    ''' </summary>
    Public Shared Function Soap(ByVal content As XElement) As Reply
        Return Xml(200, New XElement(Envelope + "Envelope", New XAttribute(XNamespace.Xmlns + "s", Envelope), New XElement(Envelope + "Body", content)))
    End Function

    ''' <summary>
    ''' A SOAP 1.1 fault, which the clients raise as an exception.
    ''' </summary>
    Public Shared Function SoapFault(ByVal reason As String) As Reply
        Dim fault As New XElement(Envelope + "Fault", New XElement("faultcode", "s:Client"), New XElement("faultstring", reason))
        Return Xml(500, New XElement(Envelope + "Envelope", New XAttribute(XNamespace.Xmlns + "s", Envelope), New XElement(Envelope + "Body", fault)))
    End Function

    Public Shared ReadOnly Envelope As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"
End Class

''' <summary>
''' Reading a SOAP request: the operation is the element inside Body; a value is the text of the
''' first element of that local name, whatever its namespace.
''' </summary>
Public Module SoapRequest
    Public Function Operation(ByVal envelope As XElement) As XElement
        Return envelope.Element(Reply.Envelope + "Body").Elements().First()
    End Function

    Public Function Value(ByVal request As XElement, ByVal localName As String) As String
        Return request.Descendants().Where(Function(e) e.Name.LocalName = localName).Select(Function(e) e.Value).FirstOrDefault()
    End Function
End Module
