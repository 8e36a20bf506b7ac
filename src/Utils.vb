Imports System.IO
Imports System.Reflection
Imports System.Text
Imports System.Xml
Imports System.Xml.Serialization

''' <summary>
''' Shared helpers: the settings, the schema check, XML writing and reading, property paths,
''' the NAV hashes and the error messages shown by the form.
''' </summary>
Public Module Utils
    Public tesztUsed As Boolean
    Public proxyUsed As Integer
    Public XSDFilePath As String = String.Empty

    ''' <summary>OnlineSzamla.config beside the program.</summary>
    Public Function DefaultConfigPath() As String
        Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "OnlineSzamla.config")
    End Function

    ''' <summary>
    ''' Reads the settings from path ("" = beside the program) into My.Settings; a missing file
    ''' gives the defaults.
    ''' </summary>
    Public Sub Initparams(Optional ByVal path As String = "")
        If String.IsNullOrEmpty(path) Then path = DefaultConfigPath()
        Dim settings As New AppSettings
        If File.Exists(path) Then settings = DeserializeXML(Of AppSettings)(File.ReadAllText(path))
        My.Settings.OnlineSzamlaSettings = settings
        tesztUsed = settings.tesztUsed
        proxyUsed = settings.proxyUsed
        XSDFilePath = settings.XSDFilePath
    End Sub

    Public Sub SaveParams(ByVal path As String)
        If String.IsNullOrEmpty(path) Then path = DefaultConfigPath()
        File.WriteAllText(path, SerializeXML(My.Settings.OnlineSzamlaSettings))
    End Sub

    ''' <summary>
    ''' Checks xml against the schema at xsdPath: "XML OK", or each message with its place.
    ''' </summary>
    Public Function XsdXmlStringSchemaValidate(ByVal xml As String, ByVal xsdPath As String) As String
        Dim messages As New StringBuilder
        Try
            Dim readerSettings As New XmlReaderSettings With {.ValidationType = ValidationType.Schema}
            readerSettings.Schemas.Add(Nothing, xsdPath)
            AddHandler readerSettings.ValidationEventHandler,
                Sub(s, e) messages.AppendLine(String.Format("{0}. sor, {1}. oszlop: {2}", e.Exception.LineNumber, e.Exception.LinePosition, e.Message))
            Using reader As XmlReader = XmlReader.Create(New StringReader(xml), readerSettings)
                While reader.Read()
                End While
            End Using
        Catch ex As Exception
            messages.AppendLine(ex.Message)
        End Try
        Return If(messages.Length = 0, "XML OK", messages.ToString)
    End Function

    Public Function PrettyXML(ByVal xml As String) As String
        Return XDocument.Parse(xml).ToString
    End Function

    ''' <summary>Now in UTC, to the millisecond as NAV's timestamps carry it.</summary>
    Public Function utcDate() As Date
        Dim now As Date = Date.UtcNow
        Return now.AddTicks(-(now.Ticks Mod TimeSpan.TicksPerMillisecond))
    End Function

    ''' <summary>The object as UTF-8 XML, with its declaration.</summary>
    Public Function SerializeXML(ByVal value As Object) As String
        Using stream As New MemoryStream, writer As XmlWriter = XmlWriter.Create(stream, New XmlWriterSettings With {.Encoding = New UTF8Encoding(False), .Indent = True})
            Call New XmlSerializer(value.GetType).Serialize(writer, value)
            Return Encoding.UTF8.GetString(stream.ToArray)
        End Using
    End Function

    Public Function DeserializeXML(Of T)(ByVal xml As String) As T
        Using reader As XmlReader = XmlReader.Create(New StringReader(xml), New XmlReaderSettings With {.DtdProcessing = DtdProcessing.Prohibit, .XmlResolver = Nothing})
            Return CType(New XmlSerializer(GetType(T)).Deserialize(reader), T)
        End Using
    End Function

    ''' <summary>
    ''' Sets the property at the dotted path of target to value, converted to the property's type,
    ''' and sets its ...Specified flag. With create, missing objects on the way are made. A step
    ''' may name a choice element (XmlElement name of Item or Items) instead of a property; a
    ''' choice's ...ElementName is set too. An array on the way gives its element of the step's
    ''' type, appended where there is none. A null or DBNull value, or one that does not convert,
    ''' sets nothing.
    ''' </summary>
    Public Sub SetPropertyEx(ByVal target As Object, ByVal path As String, ByVal value As Object, ByVal create As Boolean)
        If value Is Nothing OrElse IsDBNull(value) Then Return
        Dim steps() As String = path.Split("."c)
        For i As Integer = 0 To steps.Length - 1
            Dim prop As PropertyInfo = target.GetType.GetProperty(steps(i))
            Dim itemType As Type = Nothing
            If prop Is Nothing Then
                For Each candidate As PropertyInfo In target.GetType.GetProperties
                    For Each element As XmlElementAttribute In candidate.GetCustomAttributes(GetType(XmlElementAttribute), True)
                        If element.ElementName = steps(i) AndAlso element.Type IsNot Nothing Then
                            prop = candidate
                            itemType = element.Type
                        End If
                    Next
                Next
                If prop Is Nothing Then Throw New ArgumentException("Nincs ilyen tulajdonság: " + steps(i) + " (" + path + ")")
                Dim choice = CType(Attribute.GetCustomAttribute(prop, GetType(XmlChoiceIdentifierAttribute)), XmlChoiceIdentifierAttribute)
                If choice IsNot Nothing Then
                    Dim choiceProp As PropertyInfo = target.GetType.GetProperty(choice.MemberName)
                    choiceProp.SetValue(target, [Enum].Parse(choiceProp.PropertyType, steps(i)))
                End If
            End If
            If itemType Is Nothing Then itemType = If(prop.PropertyType.IsArray, prop.PropertyType.GetElementType, prop.PropertyType)
            If i = steps.Length - 1 Then
                Dim converted As Object
                Try
                    converted = ConvertValue(value, If(prop.PropertyType.IsArray, prop.PropertyType, itemType))
                Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is ArgumentException
                    ' A value of the wrong form is left out, so that the schema check names it.
                    Return
                End Try
                prop.SetValue(target, converted)
                Dim specified As PropertyInfo = target.GetType.GetProperty(prop.Name + "Specified")
                If specified IsNot Nothing Then specified.SetValue(target, True)
                Return
            End If
            Dim current As Object = prop.GetValue(target)
            If prop.PropertyType.IsArray Then
                Dim items As New ArrayList(If(CType(current, Array), New Object() {}))
                current = Nothing
                For Each item As Object In items
                    If itemType.IsInstanceOfType(item) Then current = item
                Next
                If current Is Nothing AndAlso create Then
                    current = Activator.CreateInstance(itemType)
                    items.Add(current)
                    prop.SetValue(target, items.ToArray(prop.PropertyType.GetElementType))
                End If
            ElseIf current Is Nothing OrElse Not itemType.IsInstanceOfType(current) Then
                If Not create Then Return
                current = Activator.CreateInstance(itemType)
                prop.SetValue(target, current)
            End If
            If current Is Nothing Then Return
            target = current
        Next
    End Sub

    Private Function ConvertValue(ByVal value As Object, ByVal type As Type) As Object
        If type.IsInstanceOfType(value) Then Return value
        If type.IsEnum Then Return [Enum].Parse(type, value.ToString.Trim, True)
        If TypeOf value Is String Then value = CStr(value).Trim
        Return Convert.ChangeType(value, type, Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>Upper-case hex digest of text's UTF-8 bytes: "SHA-512" or "SHA3-512".</summary>
    Public Function HashHex(ByVal algorithm As String, ByVal text As String) As String
        Dim digest As Org.BouncyCastle.Crypto.IDigest
        If algorithm = "SHA3-512" Then
            digest = New Org.BouncyCastle.Crypto.Digests.Sha3Digest(512)
        Else
            digest = New Org.BouncyCastle.Crypto.Digests.Sha512Digest()
        End If
        Dim data() As Byte = Encoding.UTF8.GetBytes(text)
        Dim result(digest.GetDigestSize - 1) As Byte
        digest.BlockUpdate(data, 0, data.Length)
        digest.DoFinal(result, 0)
        Return BitConverter.ToString(result).Replace("-", "")
    End Function

    ''' <summary>
    ''' A GeneralErrorResponse for a failure that brought no NAV answer, so that the form can
    ''' always parse the error response.
    ''' </summary>
    Public Function GenerateGeneralErrorXML(ByVal errorCode As Object, ByVal message As String) As String
        Dim errorResponse As New GeneralErrorResponse With {
            .header = New BasicHeaderType With {.requestId = "LOCAL", .timestamp = utcDate(), .requestVersion = "3.0", .headerVersion = "1.0"},
            .result = New BasicResultType With {.funcCode = FunctionCodeType.ERROR, .errorCode = errorCode.ToString, .message = message}}
        Return SerializeXML(errorResponse)
    End Function

    ''' <summary>The error messages of a failed NAV request, one grid row each.</summary>
    Public Function writeErrorMessages(ByVal request As NavRequest) As CStringItem()
        Dim messages As New List(Of CStringItem)
        If request.GeneralError IsNot Nothing Then
            messages.Add(New CStringItem(request.GeneralError.result.errorCode + ": " + request.GeneralError.result.message))
            If request.GeneralError.technicalValidationMessages IsNot Nothing Then
                For Each validation As TechnicalValidationResultType In request.GeneralError.technicalValidationMessages
                    messages.Add(New CStringItem(validation.validationErrorCode + ": " + validation.message))
                Next
            End If
        End If
        If request.GeneralException IsNot Nothing Then
            messages.Add(New CStringItem(request.GeneralException.errorCode + ": " + request.GeneralException.message))
        End If
        Return messages.ToArray
    End Function
End Module
