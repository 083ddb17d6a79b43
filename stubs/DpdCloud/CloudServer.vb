' Part of the stand-in for the DPD Cloud web service: listens on one loopback address and
' answers the REST call api/v1/setOrder (JSON, credentials as HTTP headers) and the SOAP 1.1
' calls of the generated client on services/v1/DPDCloudService.asmx, chosen by SOAPAction.
' Requests are answered one at a time.
Imports System.Collections.Concurrent
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Xml
Imports System.Xml.Linq
Imports System.Xml.Serialization
Imports EvdeVik.DPDCloudService
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

''' <summary>
''' Starts an HttpListener on the given prefix and a background thread that passes each request to
''' Respond. Respond picks REST or SOAP by path and hands the decoded request to the shared
''' CloudService. A SOAP failure becomes a 500 fault envelope, a REST failure becomes a setOrder
''' answer with Ack false, and any other path gets a 404 with plain text.
''' </summary>
Public Class CloudServer
    Implements IDisposable

    Private Const RestPath = "/api/v1/setOrder"
    Private Const SoapPath = "/services/v1/DPDCloudService.asmx"
    Private Const SoapNamespace = "http://schemas.xmlsoap.org/soap/envelope/"
    Private Const DpdNamespace = "https://cloud.dpd.com/"

    Private Shared ReadOnly Serializers As New ConcurrentDictionary(Of String, XmlSerializer)
    Private ReadOnly listener As New HttpListener
    Private ReadOnly service As CloudService

    ''' <summary>Starts answering at once on prefix, such as http://127.0.0.1:5080/.</summary>
    Public Sub New(service As CloudService, prefix As String)
        Me.service = service
        listener.Prefixes.Add(prefix)
        listener.Start()
        Dim serving As New Threading.Thread(AddressOf Serve) With {.IsBackground = True}
        serving.Start()
    End Sub

    Private Sub Serve()
        While listener.IsListening
            Dim context As HttpListenerContext
            Try
                context = listener.GetContext()
            Catch ex As Exception When Not listener.IsListening
                Return
            End Try
            Try
                Respond(context)
            Catch ex As HttpListenerException
                ' The caller went away before the answer was written.
            End Try
        End While
    End Sub

    Private Sub Respond(context As HttpListenerContext)
        Dim request = context.Request
        Dim response = context.Response
        Dim body As String
        Select Case request.Url.AbsolutePath
            Case RestPath
                response.ContentType = "application/json; charset=utf-8"
                body = Rest(request)
            Case SoapPath
                response.ContentType = "text/xml; charset=utf-8"
                Try
                    body = Soap(request)
                Catch ex As Exception
                    response.StatusCode = 500
                    body = Envelope(Sub(writer)
                                        writer.WriteStartElement("s", "Fault", SoapNamespace)
                                        writer.WriteElementString("faultcode", "s:Client")
                                        writer.WriteElementString("faultstring", ex.Message)
                                        writer.WriteEndElement()
                                    End Sub)
                End Try
            Case Else
                response.StatusCode = 404
                body = "Not found: " & request.Url.AbsolutePath
        End Select
        Dim bytes = Encoding.UTF8.GetBytes(body)
        response.ContentLength64 = bytes.Length
        response.OutputStream.Write(bytes, 0, bytes.Length)
        response.Close()
    End Sub

    ' The JSON body names the generated types' members in any case; an empty string is a
    ' member not given. The reply is compact JSON with the generated types' names.
    Private Function Rest(request As HttpListenerRequest) As String
        Dim answer As setOrderResponseType
        Try
            Dim json As JObject
            Using reader As New StreamReader(request.InputStream, Encoding.UTF8)
                json = JObject.Parse(reader.ReadToEnd())
            End Using
            For Each empty In json.Descendants().OfType(Of JProperty)().Where(Function(p) p.Value.Type = JTokenType.String AndAlso p.Value.ToString() = "").ToList()
                empty.Remove()
            Next
            Dim order = json.ToObject(Of setOrderRequestType)()
            Dim headers = request.Headers
            Dim userId As Integer
            Integer.TryParse(headers("UserCredentials-cloudUserID"), userId)
            order.Language = headers("Language")
            Integer.TryParse(headers("Version"), order.Version)
            order.PartnerCredentials = New PartnerCredentialType With {.Name = headers("PartnerCredentials-Name"), .Token = headers("PartnerCredentials-Token")}
            order.UserCredentials = New UserCredentialType With {.cloudUserID = userId, .Token = headers("UserCredentials-Token")}
            answer = service.setOrder(order)
        Catch ex As Exception
            answer = New setOrderResponseType With {.Ack = False, .TimeStamp = Date.Now,
                .ErrorDataList = {New ErrorDataType With {.ErrorID = 8, .ErrorCode = "INVALID_REQUEST", .ErrorMsgShort = "Invalid request", .ErrorMsgLong = ex.Message}}}
        End Try
        Return JsonConvert.SerializeObject(answer, New JsonSerializerSettings With {.NullValueHandling = NullValueHandling.Ignore})
    End Function

    ' Document/literal wrapped, as the client sends it: Body/operation/operationRequest in, and
    ' Body/operationResponse/operationResult out.
    Private Function Soap(request As HttpListenerRequest) As String
        Dim action = If(request.Headers("SOAPAction"), "").Trim(""""c)
        Dim operation = action.Substring(action.LastIndexOf("/"c) + 1)
        Dim requestElement = XDocument.Load(request.InputStream).Root.Element(XName.Get("Body", SoapNamespace)).Elements().First().Elements().First()
        Dim result As Object
        Select Case operation
            Case "getZipCodeRules" : result = service.getZipCodeRules(Read(Of getZipCodeRulesRequestType)(requestElement))
            Case "setOrder" : result = service.setOrder(Read(Of setOrderRequestType)(requestElement))
            Case "getParcelShopFinder" : result = service.getParcelShopFinder(Read(Of getParcelShopFinderRequestType)(requestElement))
            Case "getParcelLifeCycle" : result = service.getParcelLifeCycle(Read(Of getParcelLifeCycleRequestType)(requestElement))
            Case "getOrderStatus" : result = service.getOrderStatus(Read(Of getOrderStatusRequestType)(requestElement))
            Case Else : Throw New NotSupportedException("Unknown SOAPAction " & action)
        End Select
        Return Envelope(Sub(writer)
                            writer.WriteStartElement(operation & "Response", DpdNamespace)
                            Serializer(result.GetType(), operation & "Result").Serialize(writer, result)
                            writer.WriteEndElement()
                        End Sub)
    End Function

    Private Shared Function Read(Of T)(element As XElement) As T
        Return DirectCast(Serializer(GetType(T), element.Name.LocalName).Deserialize(element.CreateReader()), T)
    End Function

    Private Shared Function Serializer(type As Type, root As String) As XmlSerializer
        Return Serializers.GetOrAdd(root, Function(name) New XmlSerializer(type, New XmlRootAttribute(name) With {.Namespace = DpdNamespace}))
    End Function

    Private Shared Function Envelope(writeBody As Action(Of XmlWriter)) As String
        Dim text As New StringWriter
        Using writer = XmlWriter.Create(text, New XmlWriterSettings With {.OmitXmlDeclaration = True})
            writer.WriteStartElement("s", "Envelope", SoapNamespace)
            writer.WriteStartElement("s", "Body", SoapNamespace)
            writeBody(writer)
            writer.WriteEndElement()
            writer.WriteEndElement()
        End Using
        Return text.ToString()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        listener.Close()
    End Sub

End Class
