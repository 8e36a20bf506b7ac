' Contract for a request that generates XML, sends XML data, and exposes a decoded exchange token
' plus technical validation messages.
Imports System.Security.Cryptography.X509Certificates
Imports System.Security.Cryptography
Public Interface ISzlaTokenExchangeRequest
    Sub Send(ByVal xmldata As String)
    ReadOnly Property decodedExchangeToken As String
    Function GenXML() As String
    Function getTechnicalValidationMessages() As TechnicalValidationResultType()
End Interface
