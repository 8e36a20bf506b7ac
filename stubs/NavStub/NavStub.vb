Imports System.IO
Imports System.Net
Imports System.Text

''' <summary>
''' Stand-in for NAV's Online Invoice API 3.0 (NAV's servers can't be had here). It listens on
''' http://127.0.0.1:PORT/invoiceService/v3/ and answers tokenExchange, manageInvoice,
''' queryTransactionStatus and queryInvoiceData for the one technical user of its settings file,
''' checking each request against invoiceApi.xsd, the password hash, the request signature and the
''' exchange token as NAV's interface specification defines them. It keeps the invoices it
''' received, checked against invoiceData.xsd, in memory and answers the queries from them.
''' Usage: NavStub.exe PORT SETTINGS_FILE XSD_FOLDER
''' </summary>
Public Module NavStub
    Private user As AppSettings
    Private xsdFolder As String
    Private ReadOnly tokens As New Dictionary(Of String, Date)
    Private ReadOnly transactions As New Dictionary(Of String, ProcessingResultType())
    Private ReadOnly invoices As New List(Of InvoiceDataResultType)

    ''' <summary>A failed check: NAV's error code and HTTP status.</summary>
    Private Class NavError
        Inherits Exception
        Public ReadOnly Code As String
        Public ReadOnly Status As Integer
        Public ReadOnly Messages As String()
        Public Sub New(code As String, status As Integer, message As String, Optional messages As String() = Nothing)
            MyBase.New(message)
            Me.Code = code
            Me.Status = status
            Me.Messages = messages
        End Sub
    End Class

    Public Sub Main(ByVal args() As String)
        user = Utils.DeserializeXML(Of AppSettings)(File.ReadAllText(args(1)))
        xsdFolder = args(2)
        Dim listener As New HttpListener
        listener.Prefixes.Add("http://127.0.0.1:" + args(0) + "/invoiceService/v3/")
        listener.Start()
        Console.WriteLine("NAV stand-in listening on port " + args(0))
        While True
            Dim context As HttpListenerContext = listener.GetContext()
            Dim body As String
            Using reader As New StreamReader(context.Request.InputStream, Encoding.UTF8)
                body = reader.ReadToEnd
            End Using
            Dim status As Integer = 200
            Dim reply As String
            Try
                reply = Answer(context.Request.Url.Segments.Last, body)
            Catch ex As NavError
                status = ex.Status
                reply = Utils.SerializeXML(New GeneralErrorResponse With {
                    .header = Header(Nothing), .result = New BasicResultType With {.funcCode = FunctionCodeType.ERROR, .errorCode = ex.Code, .message = ex.Message},
                    .technicalValidationMessages = If(ex.Messages, {}).Select(Function(m) New TechnicalValidationResultType With {
                        .validationResultCode = TechnicalResultCodeType.ERROR, .validationErrorCode = ex.Code, .message = m}).ToArray})
            End Try
            Dim data() As Byte = Encoding.UTF8.GetBytes(reply)
            context.Response.StatusCode = status
            context.Response.ContentType = "application/xml"
            context.Response.OutputStream.Write(data, 0, data.Length)
            context.Response.Close()
        End While
    End Sub

    Private Function Header(ByVal request As BasicRequestType) As BasicHeaderType
        Return New BasicHeaderType With {.requestId = If(request Is Nothing, "STUB", request.header.requestId), .timestamp = Utils.utcDate(), .requestVersion = "3.0", .headerVersion = "1.0"}
    End Function

    Private Function Result() As BasicResultType
        Return New BasicResultType With {.funcCode = FunctionCodeType.OK}
    End Function

    ''' <summary>Errors of xml against the schema file, one a line; none when it is valid.</summary>
    Private Function SchemaErrors(ByVal xml As String, ByVal schema As String) As String()
        Dim check As String = Utils.XsdXmlStringSchemaValidate(xml, Path.Combine(xsdFolder, schema))
        Return If(check = "XML OK", New String() {}, check.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries))
    End Function

    Private Function Answer(ByVal operation As String, ByVal body As String) As String
        Dim errors() As String = SchemaErrors(body, "invoiceApi.xsd")
        If errors.Length > 0 Then Throw New NavError("SCHEMA_VIOLATION", 400, "A kérés nem felel meg a sémának", errors)
        Dim common As XNamespace = "http://schemas.nav.gov.hu/NTCA/1.0/common"
        Dim timestamp As String = XDocument.Parse(body).Descendants(common + "timestamp").First.Value
        Select Case operation
            Case "tokenExchange"
                Dim request = Check(Utils.DeserializeXML(Of TokenExchangeRequest)(body), timestamp, "")
                Dim token As String = Guid.NewGuid.ToString("N").ToUpper
                tokens(token) = Date.UtcNow.AddMinutes(5)
                Dim plain() As Byte = Encoding.UTF8.GetBytes(token)
                Return Utils.SerializeXML(New TokenExchangeResponse With {.header = Header(request), .result = Result(), .software = request.software,
                    .encodedExchangeToken = NavRequest.ExchangeTokenCipher(user.exchangeKey, True).TransformFinalBlock(plain, 0, plain.Length),
                    .tokenValidityFrom = Date.UtcNow, .tokenValidityTo = tokens(token)})
            Case "manageInvoice"
                Dim request As ManageInvoiceRequest = Utils.DeserializeXML(Of ManageInvoiceRequest)(body)
                Dim operations() As InvoiceOperationType = request.invoiceOperations.invoiceOperation
                Check(request, timestamp, String.Concat(operations.Select(Function(o) Utils.HashHex("SHA3-512", o.invoiceOperation.ToString + Convert.ToBase64String(o.invoiceData)))))
                If Not tokens.ContainsKey(request.exchangeToken) OrElse tokens(request.exchangeToken) < Date.UtcNow Then
                    Throw New NavError("INVALID_EXCHANGE_TOKEN", 400, "Érvénytelen vagy lejárt exchange token")
                End If
                tokens.Remove(request.exchangeToken)
                Dim transactionId As String = Guid.NewGuid.ToString("N").Substring(0, 16).ToUpper
                ' Process runs before the answer is sent, so every operation is already DONE or
                ' ABORTED when the status is queried. NAV processes invoices asynchronously, and
                ' there a status query soon after manageInvoice can still show RECEIVED or
                ' PROCESSING.
                transactions(transactionId) = operations.Select(Function(o) Process(o, transactionId)).ToArray
                Return Utils.SerializeXML(New ManageInvoiceResponse With {.header = Header(request), .result = Result(), .software = request.software, .transactionId = transactionId})
            Case "queryTransactionStatus"
                Dim request = Check(Utils.DeserializeXML(Of QueryTransactionStatusRequest)(body), timestamp, "")
                Dim response As New QueryTransactionStatusResponse With {.header = Header(request), .result = Result(), .software = request.software}
                If transactions.ContainsKey(request.transactionId) Then
                    response.processingResults = New ProcessingResultListType With {.processingResult = transactions(request.transactionId), .originalRequestVersion = OriginalRequestVersionType.Item30}
                End If
                Return Utils.SerializeXML(response)
            Case "queryInvoiceData"
                Dim request = Check(Utils.DeserializeXML(Of QueryInvoiceDataRequest)(body), timestamp, "")
                Dim query As InvoiceNumberQueryType = request.invoiceNumberQuery
                Dim side As String = If(query.invoiceDirection = InvoiceDirectionType.OUTBOUND, "supplierTaxNumber", "customerTaxNumber")
                Return Utils.SerializeXML(New QueryInvoiceDataResponse With {.header = Header(request), .result = Result(), .software = request.software,
                    .invoiceDataResult = invoices.LastOrDefault(Function(i) Found(i, query.invoiceNumber, side))})
            Case Else
                Throw New NavError("INVALID_OPERATION", 404, "Ismeretlen művelet: " + operation)
        End Select
    End Function

    ''' <summary>
    ''' Checks the user: login, SHA-512 password hash, tax number, and the SHA3-512 signature of
    ''' requestId, timestamp (yyyyMMddHHmmss, UTC), sign key and the operations' hashes.
    ''' </summary>
    Private Function Check(Of T As BasicRequestType)(ByVal request As T, ByVal timestamp As String, ByVal operationHashes As String) As T
        If request.user.login <> user.login OrElse request.user.passwordHash.Value <> Utils.HashHex("SHA-512", user.password) OrElse request.user.taxNumber <> Strings.Left(user.taxNumber, 8) Then
            Throw New NavError("INVALID_SECURITY_USER", 401, "Helytelen authentikációs adatok")
        End If
        Dim signed As String = request.header.requestId + DateTimeOffset.Parse(timestamp, Globalization.CultureInfo.InvariantCulture).UtcDateTime.ToString("yyyyMMddHHmmss", Globalization.CultureInfo.InvariantCulture) + user.signKey + operationHashes
        If request.user.requestSignature.Value <> Utils.HashHex("SHA3-512", signed) Then
            Throw New NavError("INVALID_REQUEST_SIGNATURE", 400, "Helytelen kérés aláírás")
        End If
        Return request
    End Function

    ''' <summary>Checks one invoice against invoiceData.xsd and keeps it when it is valid.</summary>
    Private Function Process(ByVal operation As InvoiceOperationType, ByVal transactionId As String) As ProcessingResultType
        Dim errors() As String = SchemaErrors(Encoding.UTF8.GetString(operation.invoiceData), "invoiceData.xsd")
        If errors.Length = 0 Then
            invoices.Add(New InvoiceDataResultType With {.invoiceData = operation.invoiceData, .compressedContentIndicator = False,
                .auditData = New AuditDataType With {.insdate = Date.UtcNow, .insCusUser = user.login, .source = SourceType.OSZ, .transactionId = transactionId,
                    .index = operation.index, .indexSpecified = True, .originalRequestVersion = OriginalRequestVersionType.Item30}})
        End If
        Return New ProcessingResultType With {.index = operation.index, .invoiceStatus = If(errors.Length = 0, InvoiceStatusType.DONE, InvoiceStatusType.ABORTED),
            .technicalValidationMessages = errors.Select(Function(m) New TechnicalValidationResultType With {
                .validationResultCode = TechnicalResultCodeType.ERROR, .validationErrorCode = "SCHEMA_VIOLATION", .message = m}).ToArray}
    End Function

    ''' <summary>Whether the kept invoice has that number and the user's tax number on that side.</summary>
    Private Function Found(ByVal invoice As InvoiceDataResultType, ByVal invoiceNumber As String, ByVal side As String) As Boolean
        Dim data As XDocument = XDocument.Parse(Encoding.UTF8.GetString(invoice.invoiceData))
        Dim taxpayer As XElement = data.Descendants.FirstOrDefault(Function(e) e.Name.LocalName = side)
        Return data.Root.Elements.First(Function(e) e.Name.LocalName = "invoiceNumber").Value = invoiceNumber AndAlso
            taxpayer IsNot Nothing AndAlso taxpayer.Elements.First.Value = Strings.Left(user.taxNumber, 8)
    End Function
End Module
