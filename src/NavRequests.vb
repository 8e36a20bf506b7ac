Imports System.IO
Imports System.IO.Compression
Imports System.Net
Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' What every NAV request shares: the header, user and software built from the settings, the
''' request signature, the POST to NAV and the parsing of the answer, as GetMetrics does:
''' response on HTTP 200, errorresponse (always XML) otherwise.
''' </summary>
Public MustInherit Class NavRequest
    Implements NavBasic
    ''' <summary>
    ''' Holds the raw body of an HTTP 200 answer. Send clears this and _errorresponse through the
    ''' fields, not the properties, so that no empty string is parsed.
    ''' </summary>
    Private _response As String = String.Empty
    Private _errorresponse As String = String.Empty
    Public GeneralError As GeneralErrorResponse
    Public GeneralException As GeneralExceptionResponse
    ''' <summary>
    ''' Each subclass puts its own request type here in CreateEmptyObject and casts it back wherever
    ''' it needs its own fields.
    ''' </summary>
    Protected request As BasicOnlineInvoiceRequestType
    ''' <summary>
    ''' Appended to the NAV base address in Send, so it must be the exact endpoint name, for example
    ''' "tokenExchange".
    ''' </summary>
    Private ReadOnly operationName As String

    Protected Sub New(ByVal operationName As String)
        Me.operationName = operationName
        ' This overridable call runs before the derived constructor's body, so overrides should
        ' only assign request.
        CreateEmptyObject()
    End Sub

    Public MustOverride Sub CreateEmptyObject() Implements NavBasic.CreateEmptyObject

    ''' <summary>Fills the typed answer from response.</summary>
    Protected MustOverride Sub SetResponseObject()

    Property response() As String
        Set(ByVal Value As String)
            _response = Value
            ' The typed answer of the subclass is filled as soon as Send assigns the body. If it
            ' throws, Send's last Catch also sets errorresponse, so both may hold text.
            SetResponseObject()
        End Set
        Get
            Return _response
        End Get
    End Property

    Property errorresponse() As String
        Set(ByVal Value As String)
            _errorresponse = Value
            ' Parse throws on text that is not XML, which is why Send replaces non-XML bodies. Any
            ' root other than the two below leaves GeneralError and GeneralException as they were.
            Dim root As String = XDocument.Parse(Value).Root.Name.LocalName
            If root = "GeneralErrorResponse" Then GeneralError = Utils.DeserializeXML(Of GeneralErrorResponse)(Value)
            If root = "GeneralExceptionResponse" Then GeneralException = Utils.DeserializeXML(Of GeneralExceptionResponse)(Value)
        End Set
        Get
            Return _errorresponse
        End Get
    End Property

    ''' <summary>What follows the sign key in the signed text: manageInvoice's operation hashes.</summary>
    Protected Overridable Function SignatureTail() As String
        ' Every request but manageInvoice signs only the requestId, the timestamp and the sign
        ' key.
        Return String.Empty
    End Function

    ''' <summary>
    ''' The request as XML with a new requestId and timestamp, the password hash and the
    ''' signature: SHA3-512 of requestId, the UTC timestamp as yyyyMMddHHmmss, the sign key and
    ''' SignatureTail.
    ''' </summary>
    Public Overridable Function GenXML() As String
        Dim settings As AppSettings = My.Settings.OnlineSzamlaSettings
        ' The same value feeds the header and the signed text, so both carry the same second.
        Dim timestamp As Date = Utils.utcDate()
        ' "RID" plus the first 27 of the GUID's 32 hex digits, in upper case: 30 characters.
        Dim requestId As String = "RID" + Guid.NewGuid.ToString("N").Substring(0, 27).ToUpper
        ' The timestamp gives 14 digits, so the signed text is the 30-character requestId, then
        ' those digits, then the key and the tail.
        Dim signed As String = requestId + timestamp.ToString("yyyyMMddHHmmss", Globalization.CultureInfo.InvariantCulture) + settings.signKey + SignatureTail()
        request.header = New BasicHeaderType With {.requestId = requestId, .timestamp = timestamp, .requestVersion = "3.0", .headerVersion = "1.0"}
        ' The password is sent only as an upper-case hex SHA-512 digest. A tax number written with
        ' dashes, such as an 8-1-2 digit form, keeps just its first 8 characters.
        request.user = New UserHeaderType With {
            .login = settings.login,
            .passwordHash = New CryptoType With {.cryptoType = "SHA-512", .Value = Utils.HashHex("SHA-512", settings.password)},
            .taxNumber = Strings.Left(settings.taxNumber, 8),
            .requestSignature = New CryptoType With {.cryptoType = "SHA3-512", .Value = Utils.HashHex("SHA3-512", signed)}}
        request.software = New SoftwareType With {
            .softwareId = settings.softwareId, .softwareName = settings.softwareName,
            .softwareOperation = settings.softwareOperation, .softwareMainVersion = settings.softwareMainVersion,
            .softwareDevName = settings.softwareDevName, .softwareDevContact = settings.softwareDevContact,
            .softwareDevCountryCode = settings.softwareDevCountryCode, .softwareDevTaxNumber = settings.softwareDevTaxNumber}
        Return Utils.SerializeXML(request)
    End Function

    ''' <summary>POSTs xmldata to the NAV address of the settings (test or production).</summary>
    Public Overridable Sub Send(ByVal xmldata As String)
        _response = String.Empty
        _errorresponse = String.Empty
        Try
            ' Forces TLS 1.2 for the whole process before each POST.
            ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12
            Dim settings As AppSettings = My.Settings.OnlineSzamlaSettings
            ' tesztUsed and proxyUsed are the copies Initparams made, while the proxy address and
            ' account come from the live settings, so the first two change only after Initparams
            ' runs again.
            Dim host As String = If(Utils.tesztUsed, settings.navTestAddress, settings.navAddress)
            Dim webRequest As HttpWebRequest = CType(Net.WebRequest.Create(host & operationName), HttpWebRequest)
            ' Zero or a negative value adds no proxy here.
            If Utils.proxyUsed > 0 Then
                Dim proxy As New WebProxy
                proxy.Address = New Uri(settings.proxy)
                ' A value of 1 uses the Windows login. Any other value uses the stored account.
                If settings.proxyUsed = 1 Then
                    proxy.UseDefaultCredentials = True
                Else
                    proxy.Credentials = New NetworkCredential(settings.proxyAccount, settings.proxyPassword)
                End If
                proxy.BypassProxyOnLocal = settings.proxyLocalBypass
                webRequest.Proxy = proxy
            End If
            webRequest.Method = "POST"
            webRequest.ContentType = "application/xml"
            webRequest.Accept = "application/xml"
            ' Sends the body together with the headers instead of waiting for a 100 Continue
            ' reply.
            webRequest.ServicePoint.Expect100Continue = False
            Dim body() As Byte = Encoding.UTF8.GetBytes(xmldata)
            Using stream As Stream = webRequest.GetRequestStream
                stream.Write(body, 0, body.Length)
            End Using
            ' GetResponse throws a WebException for error statuses, so only a successful answer
            ' reaches response.
            Using answer As HttpWebResponse = CType(webRequest.GetResponse(), HttpWebResponse)
                Using reader As New StreamReader(answer.GetResponseStream)
                    response = reader.ReadToEnd
                End Using
            End Using
        Catch wex As WebException When wex.Status = WebExceptionStatus.ProtocolError
            ' A ProtocolError means the server did answer; its error XML is read from the
            ' exception's response.
            Dim body As String
            Using reader As New StreamReader(wex.Response.GetResponseStream)
                body = reader.ReadToEnd
            End Using
            ' Only XML can be parsed; an html or empty body is replaced by generated error XML.
            If Not body.StartsWith("<?xml") Then body = Utils.GenerateGeneralErrorXML(CType(wex.Response, HttpWebResponse).StatusCode, wex.Message)
            errorresponse = body
        Catch wex As WebException
            ' Failures with no HTTP answer, such as a timeout, use the status name, for example
            ' "Timeout", as the error code.
            errorresponse = Utils.GenerateGeneralErrorXML(wex.Status, wex.Message)
        Catch ex As Exception
            ' Any other failure, including a failed parse of a 200 answer in SetResponseObject,
            ' gets "PROGRAM_ERROR".
            errorresponse = Utils.GenerateGeneralErrorXML("PROGRAM_ERROR", ex.Message)
        End Try
    End Sub

    ''' <summary>AES-128-ECB with the exchange key: the cipher of NAV's exchange token.</summary>
    Public Shared Function ExchangeTokenCipher(ByVal exchangeKey As String, ByVal encrypt As Boolean) As ICryptoTransform
        ' ECB uses no IV, so the same key alone both encrypts and decrypts.
        Dim aes As Aes = Aes.Create()
        aes.Mode = CipherMode.ECB
        aes.Padding = PaddingMode.PKCS7
        ' The key is the UTF-8 bytes of the setting. 16 bytes give AES-128, while 24 or 32 bytes
        ' give the larger sizes, and any other length throws here.
        aes.Key = Encoding.UTF8.GetBytes(exchangeKey)
        Return If(encrypt, aes.CreateEncryptor, aes.CreateDecryptor)
    End Function
End Class

Public Class SzlaTokenExchangeRequest
    Inherits NavRequest
    Implements ISzlaTokenExchangeRequest
    ''' <summary>
    ''' Filled only from an HTTP 200 answer, by SetResponseObject.
    ''' </summary>
    Public Token As TokenExchangeResponse

    Public Sub New()
        MyBase.New("tokenExchange")
    End Sub

    Public Overrides Sub CreateEmptyObject()
        request = New TokenExchangeRequest
    End Sub

    Protected Overrides Sub SetResponseObject()
        Token = Utils.DeserializeXML(Of TokenExchangeResponse)(response)
    End Sub

    ''' <summary>
    ''' These overrides only forward to the base, so the base code can serve as the interface's
    ''' members.
    ''' </summary>
    Public Overrides Function GenXML() As String Implements ISzlaTokenExchangeRequest.GenXML
        Return MyBase.GenXML()
    End Function

    Public Overrides Sub Send(ByVal xmldata As String) Implements ISzlaTokenExchangeRequest.Send
        MyBase.Send(xmldata)
    End Sub

    ''' <summary>The token of the answer, decrypted with the exchange key.</summary>
    Public ReadOnly Property decodedExchangeToken As String Implements ISzlaTokenExchangeRequest.decodedExchangeToken
        Get
            ' Nothing until a token answer has arrived.
            If Token Is Nothing Then Return Nothing
            Dim data() As Byte = Token.encodedExchangeToken
            ' A wrong exchange key usually fails here with a padding error instead of giving wrong
            ' text.
            Return Encoding.UTF8.GetString(ExchangeTokenCipher(My.Settings.OnlineSzamlaSettings.exchangeKey, False).TransformFinalBlock(data, 0, data.Length))
        End Get
    End Property

    Public Function getTechnicalValidationMessages() As TechnicalValidationResultType() Implements ISzlaTokenExchangeRequest.getTechnicalValidationMessages
        ' Only GeneralErrorResponse carries these messages; a GeneralExceptionResponse gives
        ' Nothing here.
        Return If(GeneralError Is Nothing, Nothing, GeneralError.technicalValidationMessages)
    End Function
End Class

Public Class SzlaManageInvoiceRequest
    Inherits NavRequest
    Public Transaction As ManageInvoiceResponse

    Public Sub New()
        MyBase.New("manageInvoice")
    End Sub

    Public Overrides Sub CreateEmptyObject()
        ' An empty array, not Nothing, so that AddSzamlaXML and SignatureTail can use Length and
        ' Select before the first invoice.
        request = New ManageInvoiceRequest With {.invoiceOperations = New InvoiceOperationListType With {.invoiceOperation = New InvoiceOperationType() {}}}
    End Sub

    Protected Overrides Sub SetResponseObject()
        Transaction = Utils.DeserializeXML(Of ManageInvoiceResponse)(response)
    End Sub

    Private ReadOnly Property operations As InvoiceOperationListType
        Get
            Return CType(request, ManageInvoiceRequest).invoiceOperations
        End Get
    End Property

    ''' <summary>
    ''' Set this to decodedExchangeToken of a successful SzlaTokenExchangeRequest before GenXML.
    ''' </summary>
    Public Property exchangeToken As String
        Get
            Return CType(request, ManageInvoiceRequest).exchangeToken
        End Get
        Set(value As String)
            CType(request, ManageInvoiceRequest).exchangeToken = value
        End Set
    End Property

    ''' <summary>Adds one invoice as the next operation; an electronic invoice gets its hash.</summary>
    Public Sub AddSzamlaXML(ByVal xml As String, ByVal operation As ManageInvoiceOperationType, ByVal electronicInvoice As Boolean)
        ' Indexes count from 1: the first invoice added gets 1, the second 2. The XML is stored as
        ' UTF-8 bytes, which serialisation writes as base64.
        Dim invoiceOperation As New InvoiceOperationType With {.index = operations.invoiceOperation.Length + 1, .invoiceOperation = operation, .invoiceData = Encoding.UTF8.GetBytes(xml)}
        ' This hash covers the XML text itself, not its base64 form.
        If electronicInvoice Then invoiceOperation.electronicInvoiceHash = New CryptoType With {.cryptoType = "SHA3-512", .Value = Utils.HashHex("SHA3-512", xml)}
        ' Rebuilds the array on each call, keeping the order of the calls.
        operations.invoiceOperation = operations.invoiceOperation.Concat({invoiceOperation}).ToArray
    End Sub

    ''' <summary>Each operation's SHA3-512 of its name and base64 data, in index order.</summary>
    Protected Overrides Function SignatureTail() As String
        ' The enum name plus the base64 data is hashed for each operation. Two operations give two
        ' 128-digit hashes, 256 characters in all. GenXML signs once, so add every invoice before
        ' calling it.
        Return String.Concat(operations.invoiceOperation.Select(Function(o) Utils.HashHex("SHA3-512", o.invoiceOperation.ToString + Convert.ToBase64String(o.invoiceData))))
    End Function
End Class

Public Class SzlaQueryTransactionStatus
    Inherits NavRequest
    Public InvoiceStatus As QueryTransactionStatusResponse

    Public Sub New()
        MyBase.New("queryTransactionStatus")
    End Sub

    Public Overrides Sub CreateEmptyObject()
        request = New QueryTransactionStatusRequest
    End Sub

    Protected Overrides Sub SetResponseObject()
        InvoiceStatus = Utils.DeserializeXML(Of QueryTransactionStatusResponse)(response)
    End Sub

    Public Sub SetTransactionID(ByVal transactionId As String)
        ' Takes the transactionId of an earlier ManageInvoiceResponse, and must be set before
        ' GenXML.
        CType(request, QueryTransactionStatusRequest).transactionId = transactionId
    End Sub
End Class

Public Class SzlaQueryInvoiceDataRequest
    Inherits NavRequest
    Public InvoiceData As QueryInvoiceDataResponse

    Public Sub New()
        MyBase.New("queryInvoiceData")
    End Sub

    Public Overrides Sub CreateEmptyObject()
        request = New QueryInvoiceDataRequest
    End Sub

    Protected Overrides Sub SetResponseObject()
        InvoiceData = Utils.DeserializeXML(Of QueryInvoiceDataResponse)(response)
    End Sub

    Public Property invoiceNumberQuery As InvoiceNumberQueryType
        Get
            Return CType(request, QueryInvoiceDataRequest).invoiceNumberQuery
        End Get
        Set(value As InvoiceNumberQueryType)
            ' Must be set before GenXML, since the request is serialised from this object.
            CType(request, QueryInvoiceDataRequest).invoiceNumberQuery = value
        End Set
    End Property

    ''' <summary>The invoice of the answer as text, gunzipped where it came compressed.</summary>
    Public ReadOnly Property invoiceXML As String
        Get
            ' Empty when no answer came or the answer held no invoice.
            If InvoiceData Is Nothing OrElse InvoiceData.invoiceDataResult Is Nothing Then Return String.Empty
            Dim data As New MemoryStream(InvoiceData.invoiceDataResult.invoiceData)
            ' Wraps the bytes in a GZipStream only when the answer marks them as compressed;
            ' disposing the reader also closes these streams.
            Dim content As Stream = If(InvoiceData.invoiceDataResult.compressedContentIndicator, New GZipStream(data, CompressionMode.Decompress), data)
            Using reader As New StreamReader(content, Encoding.UTF8)
                Return reader.ReadToEnd
            End Using
        End Get
    End Property
End Class

''' <summary>One string shown as a grid row.</summary>
Public Class CStringItem
    ''' <summary>
    ''' A grid bound to plain strings would show their properties, such as Length, so each string is
    ''' wrapped in Value.
    ''' </summary>
    Public Sub New(ByVal value As String)
        Me.Value = value
    End Sub

    Public Property Value As String
End Class
