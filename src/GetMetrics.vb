' Fetches service metrics over HTTPS with a GET request and turns the XML reply into objects. Send
' puts the body into e.response on success, or an XML error text into e.errorresponse on failure.
' Setting this class's response or errorresponse property then runs the matching parser, which
' fills metrics or the GeneralError and GeneralException fields.
Imports System.IO
Imports System.Xml.Serialization
Imports System.Xml

Public Class GetMetrics
    Implements NavInterface
    Private _response As String = String.Empty
    Private _errorresponse As String = String.Empty
    Private metrics As QueryServiceMetricsResponse
    Public GeneralError As GeneralErrorResponse
    Public GeneralException As GeneralExceptionResponse

    Private Sub CreateEmptyObject() Implements NavInterface.CreateEmptyObject
        'nem kell
    End Sub

    ''' <summary>
    ''' The setter stores the text before parsing, because SetResponseObject reads it back through
    ''' the getter. Text that is not valid metrics XML makes Deserialize throw out of the setter.
    ''' </summary>
    Property response() As String
        Set(ByVal Value As String)
            _response = Value
            'Szerializáljuk az incoming XMl-t és feltöltjük vele az osztályt
            SetResponseObject()
        End Set
        Get
            Return _response
        End Get
    End Property

    ''' <summary>
    ''' The setter stores the text first, because SetErrorObject reads it back through the getter.
    ''' </summary>
    Property errorresponse() As String
        Set(ByVal Value As String)
            _errorresponse = Value
            'Szerializáljuk az incoming error XML-t és feltöltjük vele az osztályt
            SetErrorObject()
        End Set
        Get
            Return _errorresponse
        End Get
    End Property

    ''' <summary>
    ''' Send does not set this class's own properties; its result goes only into e.
    ''' </summary>
    Sub Send(ByVal e As SendRequestEventArgs)

        Try
            System.Net.ServicePointManager.SecurityProtocol = Net.SecurityProtocolType.Tls12

            'Host
            Dim host As String = String.Empty
            If utils.tesztUsed = True Then
                host = "https://api-test.onlineszamla.nav.gov.hu/metricService/v3/queryServiceMetrics/metric"
            Else
                host = "https://api.onlineszamla.nav.gov.hu/metricService/v3/queryServiceMetrics/metric"
            End If

            ' The host is one of two fixed URLs chosen by utils.tesztUsed, and e.uri is appended
            ' to it unchanged.
            Dim webRequest As System.Net.HttpWebRequest = CType(System.Net.HttpWebRequest.Create(host & e.uri), System.Net.HttpWebRequest)

            'Proxy
            If utils.proxyUsed > 0 Then
                Dim proxy As New System.Net.WebProxy
                proxy.Address = New Uri([My].Settings.OnlineSzamlaSettings.proxy)
                If [My].Settings.OnlineSzamlaSettings.proxyUsed = 1 Then
                    proxy.UseDefaultCredentials = True
                Else
                    proxy.Credentials = New System.Net.NetworkCredential([My].Settings.OnlineSzamlaSettings.proxyAccount, [My].Settings.OnlineSzamlaSettings.proxyPassword)
                End If
                proxy.BypassProxyOnLocal = [My].Settings.OnlineSzamlaSettings.proxyLocalBypass

                webRequest.Proxy = proxy
            End If

            webRequest.Method = "GET"
            webRequest.ContentType = "application/xml"
            webRequest.Accept = "application/xml"
            ' With Expect100Continue off, the request is sent without waiting for a 100-Continue
            ' reply.
            webRequest.ServicePoint.Expect100Continue = False

            Using response As System.Net.HttpWebResponse = CType(webRequest.GetResponse(), System.Net.HttpWebResponse)
                ' Only status 200 stores a body, so any other success status leaves e.response
                ' unchanged.
                If response.StatusCode = System.Net.HttpStatusCode.OK Then

                    Dim responseStream As System.IO.Stream = response.GetResponseStream
                    Dim responseStreamReader As New System.IO.StreamReader(responseStream)
                    e.response = responseStreamReader.ReadToEnd
                End If
            End Using
        Catch wex As Net.WebException
            Select Case wex.Status
                Case Net.WebExceptionStatus.ProtocolError
                    ' For 400, 401 and 500 the server's own body is kept. If that body is an HTML
                    ' page, it is replaced with generated error XML, so SetErrorObject still gets
                    ' XML to parse.
                    Select Case CType(wex.Response, Net.HttpWebResponse).StatusCode

                        Case Net.HttpStatusCode.BadRequest, Net.HttpStatusCode.Unauthorized, Net.HttpStatusCode.InternalServerError

                            Dim responseStream As System.IO.Stream = wex.Response.GetResponseStream
                            Dim responseStreamReader As New System.IO.StreamReader(responseStream)
                            e.errorresponse = responseStreamReader.ReadToEnd
                            If e.errorresponse.ToString.StartsWith("<html") Then
                                e.errorresponse = Utils.GenerateGeneralErrorXML(CType(wex.Response, Net.HttpWebResponse).StatusCode, wex.Message)
                            End If
                        Case Else
                            e.errorresponse = Utils.GenerateGeneralErrorXML(CType(wex.Response, Net.HttpWebResponse).StatusCode, wex.Message)
                    End Select
                    ' Closing the error response releases its stream and the connection.
                    wex.Response.Close()


                ' Failures with no HTTP reply, such as a timeout or a name-resolution failure,
                ' pass the WebExceptionStatus value as the error code.
                Case Else
                    e.errorresponse = Utils.GenerateGeneralErrorXML(wex.Status, wex.Message)
            End Select

        Catch ex As Exception
            ' Any other exception, including errors while setting up the proxy, is reported under
            ' the fixed code PROGRAM_ERROR.
            e.errorresponse = Utils.GenerateGeneralErrorXML("PROGRAM_ERROR", ex.Message)
        End Try
    End Sub

    Private Sub SetResponseObject()

        Dim XMLserializer As XmlSerializer = New XmlSerializer(GetType(QueryServiceMetricsResponse))

        Using reader As TextReader = New StringReader(Me.response)
            Me.metrics = CType(XMLserializer.Deserialize(reader), QueryServiceMetricsResponse)
        End Using

    End Sub

    Private Sub SetErrorObject()

        ' The check ignores case because the text is lowered first. Text without an XML
        ' declaration is skipped, which leaves both error fields unchanged.
        If Me.errorresponse.ToLower.Contains("<?xml") Then
            'xmlrl deklarációval kezdődik. Ez jó. 

            Dim XMLserializer As XmlSerializer = New XmlSerializer(GetType(GeneralErrorResponse))
            Dim reader As TextReader = New StringReader(Me.errorresponse)
            Using xmlReader As New XmlTextReader(reader)
                ' Setting the resolver to Nothing stops the reader from fetching external DTDs or
                ' entities named in the reply.
                xmlReader.XmlResolver = Nothing
                ' CanDeserialize checks whether the root element matches this type, so a reply
                ' that does not match leaves the field as it was rather than throwing.
                If XMLserializer.CanDeserialize(xmlReader) Then
                    Me.GeneralError = CType(XMLserializer.Deserialize(xmlReader), GeneralErrorResponse)
                End If
            End Using

            ' A fresh StringReader is needed because the first reader was consumed. Both types are
            ' tried, so either field, both, or neither may be filled, and values from an earlier
            ' reply are not cleared.
            XMLserializer = New XmlSerializer(GetType(GeneralExceptionResponse))
            reader = New StringReader(Me.errorresponse)
            Using xmlReader As New XmlTextReader(reader)
                xmlReader.XmlResolver = Nothing
                If XMLserializer.CanDeserialize(xmlReader) Then
                    Me.GeneralException = CType(XMLserializer.Deserialize(xmlReader), GeneralExceptionResponse)
                End If
            End Using

        Else
            'Valszeg html jött vissza

        End If

    End Sub

End Class
