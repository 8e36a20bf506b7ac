Option Strict Off
Option Explicit On


''' <summary>
'''Adatszolgáltatásban küldött számlákról összesített adatok, számla egyedazonosításához szükséges legkisebb adatkör
''' </summary>
<System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Public Class InvoiceDigestType
    
    ''' <summary>
    ''' This is the summary row of one reported invoice. Members without a matching Specified flag,
    ''' such as invoiceOperation, invoiceCategory, invoiceIssueDate and insDate, are always written.
    ''' When missing from a reply they keep the type's default: the enum's zero value,
    ''' Date.MinValue, or Nothing for strings.
    ''' </summary>
    Private invoiceNumberField As String
    
    Private batchIndexField As Integer
    
    Private batchIndexFieldSpecified As Boolean
    
    ''' <summary>
    ''' A reply that leaves out invoiceOperation reads as CREATE, because CREATE is the first member
    ''' of ManageInvoiceOperationType and so its zero value. An object that was never given an
    ''' operation writes CREATE as well.
    ''' </summary>
    Private invoiceOperationField As ManageInvoiceOperationType
    
    ''' <summary>
    ''' When reading, element text that matches none of the enum's XML names makes XmlSerializer
    ''' throw rather than fall back to a default. So a category value this enum does not know fails
    ''' the whole deserialization.
    ''' </summary>
    Private invoiceCategoryField As InvoiceCategoryType
    
    Private invoiceIssueDateField As Date
    
    ''' <summary>
    ''' Tax numbers are held as plain text, and nothing in this class checks their format or length.
    ''' A Nothing value is left out of the XML. An empty string is written as an empty element and
    ''' read back as an empty string, not Nothing.
    ''' </summary>
    Private supplierTaxNumberField As String
    
    ''' <summary>
    ''' A string has no Specified flag, so Nothing alone marks absence. Nothing drops the element
    ''' when writing, and an element missing from the reply leaves Nothing when reading.
    ''' </summary>
    Private supplierGroupMemberTaxNumberField As String
    
    Private supplierNameField As String
    
    Private customerTaxNumberField As String
    
    ''' <summary>
    ''' Nothing in this class requires the customer tax number, the group member number and the name
    ''' to be filled together. Each one is written or left out on its own, depending only on whether
    ''' it is Nothing.
    ''' </summary>
    Private customerGroupMemberTaxNumberField As String
    
    Private customerNameField As String
    
    ''' <summary>
    ''' An absent paymentMethod still reads as the enum's zero value, which is a real member of the
    ''' enum. Only paymentMethodSpecified tells whether the reply named a payment method at all.
    ''' </summary>
    Private paymentMethodField As PaymentMethodType
    
    Private paymentMethodFieldSpecified As Boolean
    
    Private paymentDateField As Date
    
    Private paymentDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Like paymentMethod, invoiceAppearance holds a valid member of its enum even when the reply
    ''' had none. Check invoiceAppearanceSpecified before using the value.
    ''' </summary>
    Private invoiceAppearanceField As InvoiceAppearanceType
    
    Private invoiceAppearanceFieldSpecified As Boolean
    
    ''' <summary>
    ''' WEB is the first member of SourceType and so its zero value. An absent source therefore
    ''' reads as WEB unless sourceSpecified is checked first.
    ''' </summary>
    Private sourceField As SourceType
    
    Private sourceFieldSpecified As Boolean
    
    Private invoiceDeliveryDateField As Date
    
    Private invoiceDeliveryDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' currency is free text with no Specified flag. Nothing here checks it against a list of
    ''' codes, and a Nothing currency simply drops the element.
    ''' </summary>
    Private currencyField As String
    
    ''' <summary>
    ''' Decimal keeps amounts such as 0.10 exact, where a Double would not. XmlSerializer writes it
    ''' with a dot as the decimal separator whatever the thread culture is, so the written text does
    ''' not change between machines.
    ''' </summary>
    Private invoiceNetAmountField As Decimal
    
    Private invoiceNetAmountFieldSpecified As Boolean
    
    Private invoiceNetAmountHUFField As Decimal
    
    Private invoiceNetAmountHUFFieldSpecified As Boolean
    
    Private invoiceVatAmountField As Decimal
    
    Private invoiceVatAmountFieldSpecified As Boolean
    
    Private invoiceVatAmountHUFField As Decimal
    
    Private invoiceVatAmountHUFFieldSpecified As Boolean
    
    ''' <summary>
    ''' transactionId is plain text copied from the reply; nothing in this class parses it or checks
    ''' its form.
    ''' </summary>
    Private transactionIdField As String
    
    ''' <summary>
    ''' As with batchIndex, an index of 0 counts only when indexSpecified is True.
    ''' </summary>
    Private indexField As Integer
    
    Private indexFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nothing in this class ties originalInvoiceNumber to invoiceOperation. The number is written
    ''' whenever it is not Nothing, whatever the operation value is.
    ''' </summary>
    Private originalInvoiceNumberField As String
    
    ''' <summary>
    ''' A modificationIndex of 0 with its flag False means the element was absent.
    ''' </summary>
    Private modificationIndexField As Integer
    
    Private modificationIndexFieldSpecified As Boolean
    
    Private insDateField As Date
    
    ''' <summary>
    ''' If both this and its Specified flag are False, the element was absent. That is not the same
    ''' as a reply stating False.
    ''' </summary>
    Private completenessIndicatorField As Boolean
    
    Private completenessIndicatorFieldSpecified As Boolean
    
    Public Property invoiceNumber() As String
        Get
            Return Me.invoiceNumberField
        End Get
        Set
            ' A Nothing invoiceNumber leaves the element out. Nothing here checks that invoice
            ' numbers differ across the rows of a page.
            Me.invoiceNumberField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlSerializer writes properties in the order they are declared. So batchIndex is written
    ''' right after invoiceNumber, while index comes much later, after transactionId. Moving a
    ''' property within the class moves its element in the written XML.
    ''' </summary>
    Public Property batchIndex() As Integer
        Get
            Return Me.batchIndexField
        End Get
        Set
            Me.batchIndexField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlSerializer writes batchIndex only when this flag is True, and it sets the flag True when
    ''' the element is read. XmlIgnore keeps the flag itself out of the XML. An Integer can't be
    ''' Nothing, so without the flag a missing batchIndex and a batchIndex of 0 would look the same.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property batchIndexSpecified() As Boolean
        Get
            Return Me.batchIndexFieldSpecified
        End Get
        Set
            Me.batchIndexFieldSpecified = value
        End Set
    End Property
    
    Public Property invoiceOperation() As ManageInvoiceOperationType
        Get
            Return Me.invoiceOperationField
        End Get
        Set
            Me.invoiceOperationField = value
        End Set
    End Property
    
    Public Property invoiceCategory() As InvoiceCategoryType
        Get
            Return Me.invoiceCategoryField
        End Get
        Set
            Me.invoiceCategoryField = value
        End Set
    End Property
    
    ''' <summary>
    ''' DataType date maps to xs:date, so only the day is written and a value read back has a zero
    ''' time of day. A time set here is dropped on serialization.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
    Public Property invoiceIssueDate() As Date
        Get
            Return Me.invoiceIssueDateField
        End Get
        Set
            Me.invoiceIssueDateField = value
        End Set
    End Property
    
    Public Property supplierTaxNumber() As String
        Get
            Return Me.supplierTaxNumberField
        End Get
        Set
            Me.supplierTaxNumberField = value
        End Set
    End Property
    
    Public Property supplierGroupMemberTaxNumber() As String
        Get
            Return Me.supplierGroupMemberTaxNumberField
        End Get
        Set
            Me.supplierGroupMemberTaxNumberField = value
        End Set
    End Property
    
    Public Property supplierName() As String
        Get
            Return Me.supplierNameField
        End Get
        Set
            Me.supplierNameField = value
        End Set
    End Property
    
    Public Property customerTaxNumber() As String
        Get
            Return Me.customerTaxNumberField
        End Get
        Set
            Me.customerTaxNumberField = value
        End Set
    End Property
    
    Public Property customerGroupMemberTaxNumber() As String
        Get
            Return Me.customerGroupMemberTaxNumberField
        End Get
        Set
            Me.customerGroupMemberTaxNumberField = value
        End Set
    End Property
    
    Public Property customerName() As String
        Get
            Return Me.customerNameField
        End Get
        Set
            Me.customerNameField = value
        End Set
    End Property
    
    Public Property paymentMethod() As PaymentMethodType
        Get
            Return Me.paymentMethodField
        End Get
        Set
            Me.paymentMethodField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property paymentMethodSpecified() As Boolean
        Get
            Return Me.paymentMethodFieldSpecified
        End Get
        Set
            Me.paymentMethodFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Setting paymentDate alone does not put it in the XML; paymentDateSpecified must also be
    ''' True. As with invoiceIssueDate, only the day part is kept.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
    Public Property paymentDate() As Date
        Get
            Return Me.paymentDateField
        End Get
        Set
            Me.paymentDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property paymentDateSpecified() As Boolean
        Get
            Return Me.paymentDateFieldSpecified
        End Get
        Set
            Me.paymentDateFieldSpecified = value
        End Set
    End Property
    
    Public Property invoiceAppearance() As InvoiceAppearanceType
        Get
            Return Me.invoiceAppearanceField
        End Get
        Set
            Me.invoiceAppearanceField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property invoiceAppearanceSpecified() As Boolean
        Get
            Return Me.invoiceAppearanceFieldSpecified
        End Get
        Set
            Me.invoiceAppearanceFieldSpecified = value
        End Set
    End Property
    
    Public Property source() As SourceType
        Get
            Return Me.sourceField
        End Get
        Set
            Me.sourceField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property sourceSpecified() As Boolean
        Get
            Return Me.sourceFieldSpecified
        End Get
        Set
            Me.sourceFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' This follows the same rule as paymentDate: it is written only when
    ''' invoiceDeliveryDateSpecified is True, and as a day without time.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
    Public Property invoiceDeliveryDate() As Date
        Get
            Return Me.invoiceDeliveryDateField
        End Get
        Set
            Me.invoiceDeliveryDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property invoiceDeliveryDateSpecified() As Boolean
        Get
            Return Me.invoiceDeliveryDateFieldSpecified
        End Get
        Set
            Me.invoiceDeliveryDateFieldSpecified = value
        End Set
    End Property
    
    Public Property currency() As String
        Get
            Return Me.currencyField
        End Get
        Set
            Me.currencyField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Each amount pairs with its own Specified flag, so a Decimal 0 with the flag False means the
    ''' reply gave no amount, not a zero total. The HUF amounts are separate values taken from the
    ''' reply and are not computed here from the currency amounts.
    ''' </summary>
    Public Property invoiceNetAmount() As Decimal
        Get
            ' The getter returns the stored Decimal even when invoiceNetAmountSpecified is False.
            ' A caller that sums rows therefore adds 0 for every absent amount unless it checks
            ' the flag row by row.
            Return Me.invoiceNetAmountField
        End Get
        Set
            Me.invoiceNetAmountField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property invoiceNetAmountSpecified() As Boolean
        Get
            Return Me.invoiceNetAmountFieldSpecified
        End Get
        Set
            Me.invoiceNetAmountFieldSpecified = value
        End Set
    End Property
    
    Public Property invoiceNetAmountHUF() As Decimal
        Get
            Return Me.invoiceNetAmountHUFField
        End Get
        Set
            Me.invoiceNetAmountHUFField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property invoiceNetAmountHUFSpecified() As Boolean
        Get
            Return Me.invoiceNetAmountHUFFieldSpecified
        End Get
        Set
            Me.invoiceNetAmountHUFFieldSpecified = value
        End Set
    End Property
    
    Public Property invoiceVatAmount() As Decimal
        Get
            Return Me.invoiceVatAmountField
        End Get
        Set
            Me.invoiceVatAmountField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property invoiceVatAmountSpecified() As Boolean
        Get
            Return Me.invoiceVatAmountFieldSpecified
        End Get
        Set
            Me.invoiceVatAmountFieldSpecified = value
        End Set
    End Property
    
    Public Property invoiceVatAmountHUF() As Decimal
        Get
            Return Me.invoiceVatAmountHUFField
        End Get
        Set
            Me.invoiceVatAmountHUFField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property invoiceVatAmountHUFSpecified() As Boolean
        Get
            Return Me.invoiceVatAmountHUFFieldSpecified
        End Get
        Set
            Me.invoiceVatAmountHUFFieldSpecified = value
        End Set
    End Property
    
    Public Property transactionId() As String
        Get
            Return Me.transactionIdField
        End Get
        Set
            Me.transactionIdField = value
        End Set
    End Property
    
    Public Property index() As Integer
        Get
            Return Me.indexField
        End Get
        Set
            Me.indexField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property indexSpecified() As Boolean
        Get
            Return Me.indexFieldSpecified
        End Get
        Set
            Me.indexFieldSpecified = value
        End Set
    End Property
    
    Public Property originalInvoiceNumber() As String
        Get
            Return Me.originalInvoiceNumberField
        End Get
        Set
            Me.originalInvoiceNumberField = value
        End Set
    End Property
    
    Public Property modificationIndex() As Integer
        Get
            Return Me.modificationIndexField
        End Get
        Set
            Me.modificationIndexField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property modificationIndexSpecified() As Boolean
        Get
            Return Me.modificationIndexFieldSpecified
        End Get
        Set
            Me.modificationIndexFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Unlike invoiceIssueDate, this has no DataType, so it travels as a full xs:dateTime with its
    ''' time part. It has no Specified flag either, so it is always written, and a reply without it
    ''' reads as Date.MinValue.
    ''' </summary>
    Public Property insDate() As Date
        Get
            Return Me.insDateField
        End Get
        Set
            Me.insDateField = value
        End Set
    End Property
    
    Public Property completenessIndicator() As Boolean
        Get
            Return Me.completenessIndicatorField
        End Get
        Set
            Me.completenessIndicatorField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property completenessIndicatorSpecified() As Boolean
        Get
            Return Me.completenessIndicatorFieldSpecified
        End Get
        Set
            Me.completenessIndicatorFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
'''Összesített lekérdezés válasz, lapozás információkkal
''' </summary>
<System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Public Class InvoiceDigestResultType
    
    ''' <summary>
    ''' Neither page counter has a Specified flag, so a reply missing them reads as 0. Nothing here
    ''' keeps currentPage within availablePage.
    ''' </summary>
    Private currentPageField As Integer
    
    ''' <summary>
    ''' A paging loop has to rely on availablePage itself. If the element was missing, availablePage
    ''' reads 0 and a loop written as While currentPage &lt; availablePage stops at once. With
    ''' currentPage 2 and availablePage 5, the same test stays True until currentPage reaches 5.
    ''' </summary>
    Private availablePageField As Integer
    
    ''' <summary>
    ''' The array holds references to InvoiceDigestType objects. Changing a row through this array
    ''' changes the row seen by every other holder of this result.
    ''' </summary>
    Private invoiceDigestField() As InvoiceDigestType
    
    Public Property currentPage() As Integer
        Get
            Return Me.currentPageField
        End Get
        Set
            Me.currentPageField = value
        End Set
    End Property
    
    Public Property availablePage() As Integer
        Get
            Return Me.availablePageField
        End Get
        Set
            Me.availablePageField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Each invoiceDigest element sits directly under the result, with no wrapping list element.
    ''' When a page holds no rows the array stays Nothing rather than empty, so test for Nothing
    ''' before looping.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("invoiceDigest")>  _
    Public Property invoiceDigest() As InvoiceDigestType()
        Get
            ' Returns the stored array itself, not a copy. Assigning a new array through the
            ' setter replaces the whole page of rows at once.
            Return Me.invoiceDigestField
        End Get
        Set
            Me.invoiceDigestField = value
        End Set
    End Property
End Class

''' <summary>
'''Számla rögzítésének audit adatai
''' </summary>
<System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Public Class AuditDataType
    
    ''' <summary>
    ''' The element is spelled insdate here but insDate in InvoiceDigestType and
    ''' InvoiceChainDigestType. XML names are case-sensitive, so renaming this property to match the
    ''' others would stop it reading audit data.
    ''' </summary>
    Private insdateField As Date
    
    ''' <summary>
    ''' insCusUser is plain text with no Specified flag. Nothing drops it when writing and marks its
    ''' absence when reading.
    ''' </summary>
    Private insCusUserField As String
    
    ''' <summary>
    ''' Unlike InvoiceDigestType.source, this source has no Specified flag. It is always written,
    ''' and an absent element reads as WEB, the first member of SourceType.
    ''' </summary>
    Private sourceField As SourceType
    
    Private transactionIdField As String
    
    ''' <summary>
    ''' index and batchIndex are optional here as well; a False flag means the reply omitted them,
    ''' not that they are 0.
    ''' </summary>
    Private indexField As Integer
    
    Private indexFieldSpecified As Boolean
    
    ''' <summary>
    ''' Here batchIndex is declared after index, the reverse of InvoiceDigestType. The two elements
    ''' therefore appear in opposite orders in the XML of these two types.
    ''' </summary>
    Private batchIndexField As Integer
    
    Private batchIndexFieldSpecified As Boolean
    
    ''' <summary>
    ''' This has no Specified flag, so it is always written, and a reply without it reads the enum's
    ''' zero value.
    ''' </summary>
    Private originalRequestVersionField As OriginalRequestVersionType
    
    Public Property insdate() As Date
        Get
            ' insdate has no DataType, so it carries both date and time as an xs:dateTime. The
            ' Kind of the Date decides what is written: an offset for Local, a Z for Utc, or no
            ' zone for Unspecified.
            Return Me.insdateField
        End Get
        Set
            Me.insdateField = value
        End Set
    End Property
    
    Public Property insCusUser() As String
        Get
            Return Me.insCusUserField
        End Get
        Set
            Me.insCusUserField = value
        End Set
    End Property
    
    Public Property source() As SourceType
        Get
            Return Me.sourceField
        End Get
        Set
            Me.sourceField = value
        End Set
    End Property
    
    Public Property transactionId() As String
        Get
            Return Me.transactionIdField
        End Get
        Set
            Me.transactionIdField = value
        End Set
    End Property
    
    Public Property index() As Integer
        Get
            Return Me.indexField
        End Get
        Set
            Me.indexField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property indexSpecified() As Boolean
        Get
            Return Me.indexFieldSpecified
        End Get
        Set
            Me.indexFieldSpecified = value
        End Set
    End Property
    
    Public Property batchIndex() As Integer
        Get
            Return Me.batchIndexField
        End Get
        Set
            Me.batchIndexField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property batchIndexSpecified() As Boolean
        Get
            Return Me.batchIndexFieldSpecified
        End Get
        Set
            Me.batchIndexFieldSpecified = value
        End Set
    End Property
    
    Public Property originalRequestVersion() As OriginalRequestVersionType
        Get
            ' The zero value of this enum is Item10, whose XML text is 1.0. A reply that lacks
            ' this element therefore reads as version 1.0, not as an unknown version.
            Return Me.originalRequestVersionField
        End Get
        Set
            Me.originalRequestVersionField = value
        End Set
    End Property
End Class

''' <summary>
'''Számla törzs és számlaadat lekérdezés eredmény
''' </summary>
<System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Public Class InvoiceDataResultType
    
    ''' <summary>
    ''' The base64 text is decoded into raw bytes and kept as received. Nothing in this class
    ''' decompresses them, so compressedContentIndicator decides whether the bytes need unpacking
    ''' before use.
    ''' </summary>
    Private invoiceDataField() As Byte
    
    ''' <summary>
    ''' auditData is Nothing when the reply omits it, and a Nothing value drops the element when
    ''' writing. Check it before reading insdate or any other audit member.
    ''' </summary>
    Private auditDataField As AuditDataType
    
    ''' <summary>
    ''' This has no Specified flag, so a reply without the element reads False, the same as an
    ''' explicit uncompressed flag.
    ''' </summary>
    Private compressedContentIndicatorField As Boolean
    
    ''' <summary>
    ''' The hash is held as a CryptoType, which puts the algorithm name in an attribute and the hash
    ''' text in the element content. Nothing here hashes invoiceData or compares it with this value.
    ''' </summary>
    Private electronicInvoiceHashField As CryptoType
    
    <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
    Public Property invoiceData() As Byte()
        Get
            ' Returns the stored array itself, not a copy, so editing its bytes changes the data
            ' this object holds.
            Return Me.invoiceDataField
        End Get
        Set
            Me.invoiceDataField = value
        End Set
    End Property
    
    Public Property auditData() As AuditDataType
        Get
            Return Me.auditDataField
        End Get
        Set
            Me.auditDataField = value
        End Set
    End Property
    
    Public Property compressedContentIndicator() As Boolean
        Get
            Return Me.compressedContentIndicatorField
        End Get
        Set
            ' Setting this flag does not compress or unpack invoiceData. Whoever fills this object
            ' must keep the flag and the bytes in step.
            Me.compressedContentIndicatorField = value
        End Set
    End Property
    
    Public Property electronicInvoiceHash() As CryptoType
        Get
            Return Me.electronicInvoiceHashField
        End Get
        Set
            Me.electronicInvoiceHashField = value
        End Set
    End Property
End Class

''' <summary>
'''Módosításhoz/stornózáshoz kapcsolódó számla elemek
''' </summary>
<System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Public Class InvoiceReferenceDataType
    
    ''' <summary>
    ''' originalInvoiceNumber has no Specified flag, so leaving it Nothing is the only way to omit
    ''' the element.
    ''' </summary>
    Private originalInvoiceNumberField As String
    
    ''' <summary>
    ''' This has no Specified flag, so it is always written and reads False when absent.
    ''' </summary>
    Private modifyWithoutMasterField As Boolean
    
    ''' <summary>
    ''' This holds an Integer or a Date, never both at once; the attributes on Item decide which
    ''' element carries it.
    ''' </summary>
    Private itemField As Object
    
    Public Property originalInvoiceNumber() As String
        Get
            Return Me.originalInvoiceNumberField
        End Get
        Set
            Me.originalInvoiceNumberField = value
        End Set
    End Property
    
    Public Property modifyWithoutMaster() As Boolean
        Get
            Return Me.modifyWithoutMasterField
        End Get
        Set
            Me.modifyWithoutMasterField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The element name in the reply decides the runtime type of Item: modificationIndex gives an
    ''' Integer and modificationTimestamp gives a Date. Read it with TypeOf checks rather than a
    ''' fixed cast. On writing, the value's type picks the element, and any other type makes
    ''' XmlSerializer throw. Nothing writes neither element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("modificationIndex", GetType(Integer)),  _
     System.Xml.Serialization.XmlElementAttribute("modificationTimestamp", GetType(Date))>  _
    Public Property Item() As Object
        Get
            ' When the reply has neither modificationIndex nor modificationTimestamp, Item stays
            ' Nothing. A TypeOf test for Integer and one for Date then both fail, so the reading
            ' code needs a third branch for Nothing.
            Return Me.itemField
        End Get
        Set
            ' Example: Item = 2 boxes an Integer and writes a modificationIndex element with 2.
            ' Item = CLng(2) boxes a Long, which neither XmlElement attribute accepts, so writing
            ' fails. The timestamp branch has no DataType and is written as a full xs:dateTime
            ' with its time.
            Me.itemField = value
        End Set
    End Property
End Class

''' <summary>
'''Számlalánc elem összesített adatai
''' </summary>
<System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Public Class InvoiceChainDigestType
    
    ''' <summary>
    ''' This is one element of an invoice chain. batchIndex follows the same Specified rule as in
    ''' InvoiceDigestType, and the remaining members are always written.
    ''' </summary>
    Private invoiceNumberField As String
    
    Private batchIndexField As Integer
    
    Private batchIndexFieldSpecified As Boolean
    
    ''' <summary>
    ''' invoiceOperation has no Specified flag here, so every chain element writes one. An absent
    ''' element reads as CREATE, the first member of the enum.
    ''' </summary>
    Private invoiceOperationField As ManageInvoiceOperationType
    
    Private supplierTaxNumberField As String
    
    ''' <summary>
    ''' Only the two tax numbers are carried here. The group member numbers and the names that
    ''' InvoiceDigestType holds have no place in this type.
    ''' </summary>
    Private customerTaxNumberField As String
    
    ''' <summary>
    ''' insDate has no DataType and travels as an xs:dateTime with its time part. A reply without it
    ''' reads as Date.MinValue.
    ''' </summary>
    Private insDateField As Date
    
    ''' <summary>
    ''' This follows the same rule as in AuditDataType: it is always written, and reads the enum's
    ''' zero value when absent.
    ''' </summary>
    Private originalRequestVersionField As OriginalRequestVersionType
    
    Public Property invoiceNumber() As String
        Get
            Return Me.invoiceNumberField
        End Get
        Set
            Me.invoiceNumberField = value
        End Set
    End Property
    
    Public Property batchIndex() As Integer
        Get
            Return Me.batchIndexField
        End Get
        Set
            Me.batchIndexField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property batchIndexSpecified() As Boolean
        Get
            Return Me.batchIndexFieldSpecified
        End Get
        Set
            Me.batchIndexFieldSpecified = value
        End Set
    End Property
    
    Public Property invoiceOperation() As ManageInvoiceOperationType
        Get
            Return Me.invoiceOperationField
        End Get
        Set
            Me.invoiceOperationField = value
        End Set
    End Property
    
    Public Property supplierTaxNumber() As String
        Get
            Return Me.supplierTaxNumberField
        End Get
        Set
            Me.supplierTaxNumberField = value
        End Set
    End Property
    
    Public Property customerTaxNumber() As String
        Get
            Return Me.customerTaxNumberField
        End Get
        Set
            Me.customerTaxNumberField = value
        End Set
    End Property
    
    Public Property insDate() As Date
        Get
            Return Me.insDateField
        End Get
        Set
            Me.insDateField = value
        End Set
    End Property
    
    Public Property originalRequestVersion() As OriginalRequestVersionType
        Get
            Return Me.originalRequestVersionField
        End Get
        Set
            Me.originalRequestVersionField = value
        End Set
    End Property
End Class

''' <summary>
'''Összesített lekérdezés eredmény
''' </summary>
<System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Public Class InvoiceChainDigestResultType
    
    ''' <summary>
    ''' Neither counter has a Specified flag, so both are always written and read 0 when missing, as
    ''' in InvoiceDigestResultType. Nothing keeps currentPage within availablePage.
    ''' </summary>
    Private currentPageField As Integer
    
    Private availablePageField As Integer
    
    ''' <summary>
    ''' Each entry is an InvoiceChainElementType that wraps the digest together with line and
    ''' reference data. Reach the digest through invoiceChainDigest on each element, which may
    ''' itself be Nothing.
    ''' </summary>
    Private invoiceChainElementField() As InvoiceChainElementType
    
    Public Property currentPage() As Integer
        Get
            Return Me.currentPageField
        End Get
        Set
            Me.currentPageField = value
        End Set
    End Property
    
    Public Property availablePage() As Integer
        Get
            Return Me.availablePageField
        End Get
        Set
            Me.availablePageField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This works like invoiceDigest: elements are repeated without a wrapper, and the array is
    ''' Nothing, not empty, when the reply has no chain elements.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("invoiceChainElement")>  _
    Public Property invoiceChainElement() As InvoiceChainElementType()
        Get
            Return Me.invoiceChainElementField
        End Get
        Set
            Me.invoiceChainElementField = value
        End Set
    End Property
End Class

''' <summary>
'''A szolgáltató válaszának alapadatai
''' </summary>
<System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/NTCA/1.0/common"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(GeneralErrorHeaderResponseType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(GeneralErrorResponseType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(BasicOnlineInvoiceResponseType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(TransactionResponseType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(TokenExchangeResponseType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(QueryTransactionStatusResponseType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(QueryTransactionListResponseType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(QueryTaxpayerResponseType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(QueryInvoiceDigestResponseType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(QueryInvoiceDataResponseType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(QueryInvoiceCheckResponseType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(QueryInvoiceChainDigestResponseType))>  _
Public Class BasicResponseType
    
    ''' <summary>
    ''' BasicResponseType sits in the common namespace while its subtypes use the api namespace. The
    ''' XmlInclude list lets a serializer built for this base type read and write each listed
    ''' subtype through xsi:type. A subtype left off that list can't be handled through the base
    ''' type.
    ''' </summary>
    Private headerField As BasicHeaderType
    
    ''' <summary>
    ''' header and result are declared on a type in the common namespace. XmlSerializer therefore
    ''' qualifies these two elements with that namespace, while members that subtypes add use the
    ''' api namespace.
    ''' </summary>
    Private resultField As BasicResultType
    
    Public Property header() As BasicHeaderType
        Get
            ' Returns Nothing when the reply had no header element. A Nothing header is left out
            ' when writing.
            Return Me.headerField
        End Get
        Set
            Me.headerField = value
        End Set
    End Property
    
    Public Property result() As BasicResultType
        Get
            ' Subtype members such as transactionId are read independently of result. They are
            ' Nothing whenever the reply omits them, whatever funcCode says, so check both result
            ' and the member.
            Return Me.resultField
        End Get
        Set
            Me.resultField = value
        End Set
    End Property
End Class

''' <summary>
'''Válaszlevelek alapadatai
''' </summary>
<System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(TransactionResponseType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(TokenExchangeResponseType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(QueryTransactionStatusResponseType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(QueryTransactionListResponseType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(QueryTaxpayerResponseType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(QueryInvoiceDigestResponseType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(QueryInvoiceDataResponseType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(QueryInvoiceCheckResponseType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(QueryInvoiceChainDigestResponseType))>  _
Public Class BasicOnlineInvoiceResponseType
    Inherits BasicResponseType
    
    ''' <summary>
    ''' XmlSerializer writes base-class members before derived ones, so header and result come
    ''' before software, and software comes before any subtype field such as transactionId.
    ''' </summary>
    Private softwareField As SoftwareType
    
    Public Property software() As SoftwareType
        Get
            ' software is Nothing when the reply omits it, and assigning Nothing drops the element
            ' when writing.
            Return Me.softwareField
        End Get
        Set
            Me.softwareField = value
        End Set
    End Property
End Class

''' <summary>
'''Tranzakció válasz
''' </summary>
<System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Public Class TransactionResponseType
    Inherits BasicOnlineInvoiceResponseType
    
    ''' <summary>
    ''' transactionId is the only member added here. ManageInvoiceResponse inherits it and adds
    ''' nothing of its own, so the id carried by that reply is read from this property.
    ''' </summary>
    Private transactionIdField As String
    
    Public Property transactionId() As String
        Get
            Return Me.transactionIdField
        End Get
        Set
            Me.transactionIdField = value
        End Set
    End Property
End Class

''' <summary>
'''Token választ leíró elemek
''' </summary>
<System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Public Class TokenExchangeResponseType
    Inherits BasicOnlineInvoiceResponseType
    
    ''' <summary>
    ''' The token bytes are decoded from base64 and held as received. Nothing here checks them
    ''' against tokenValidityFrom and tokenValidityTo.
    ''' </summary>
    Private encodedExchangeTokenField() As Byte
    
    Private tokenValidityFromField As Date
    
    ''' <summary>
    ''' Example: when both bounds read Date.MinValue because the reply lacked them, a test such as
    ''' Now &lt; tokenValidityTo is False for any real clock time. An empty reply therefore looks
    ''' the same as an expired token.
    ''' </summary>
    Private tokenValidityToField As Date
    
    <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
    Public Property encodedExchangeToken() As Byte()
        Get
            ' Returns the stored array itself, not a copy, so overwriting its bytes after use
            ' changes this object too.
            Return Me.encodedExchangeTokenField
        End Get
        Set
            Me.encodedExchangeTokenField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This has no DataType, so both validity bounds carry the time of day as xs:dateTime. Without
    ''' Specified flags, a reply missing them reads Date.MinValue.
    ''' </summary>
    Public Property tokenValidityFrom() As Date
        Get
            Return Me.tokenValidityFromField
        End Get
        Set
            Me.tokenValidityFromField = value
        End Set
    End Property
    
    Public Property tokenValidityTo() As Date
        Get
            Return Me.tokenValidityToField
        End Get
        Set
            Me.tokenValidityToField = value
        End Set
    End Property
End Class

''' <summary>
'''Adózói adatlekérdezés válasza
''' </summary>
<System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Public Class QueryTaxpayerResponseType
    Inherits BasicOnlineInvoiceResponseType
    
    ''' <summary>
    ''' infoDate has no DataType and is handled as a full dateTime. Use infoDateSpecified to tell an
    ''' absent date from Date.MinValue.
    ''' </summary>
    Private infoDateField As Date
    
    Private infoDateFieldSpecified As Boolean
    
    Private taxpayerValidityField As Boolean
    
    Private taxpayerValidityFieldSpecified As Boolean
    
    ''' <summary>
    ''' This is Nothing when the reply has no taxpayerData element, so check it before reading its
    ''' members.
    ''' </summary>
    Private taxpayerDataField As TaxpayerDataType
    
    Public Property infoDate() As Date
        Get
            Return Me.infoDateField
        End Get
        Set
            Me.infoDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property infoDateSpecified() As Boolean
        Get
            Return Me.infoDateFieldSpecified
        End Get
        Set
            Me.infoDateFieldSpecified = value
        End Set
    End Property
    
    Public Property taxpayerValidity() As Boolean
        Get
            Return Me.taxpayerValidityField
        End Get
        Set
            Me.taxpayerValidityField = value
        End Set
    End Property
    
    ''' <summary>
    ''' When this flag is False the reply carried no validity element. taxpayerValidity then reads
    ''' False without meaning the taxpayer was judged invalid, so check this flag first.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property taxpayerValiditySpecified() As Boolean
        Get
            Return Me.taxpayerValidityFieldSpecified
        End Get
        Set
            Me.taxpayerValidityFieldSpecified = value
        End Set
    End Property
    
    Public Property taxpayerData() As TaxpayerDataType
        Get
            Return Me.taxpayerDataField
        End Get
        Set
            Me.taxpayerDataField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.Xml.Serialization.XmlIncludeAttribute(GetType(GeneralErrorResponseType)),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/NTCA/1.0/common")>  _
Partial Public Class GeneralErrorHeaderResponseType
    Inherits BasicResponseType
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Public Enum ManageInvoiceOperationType
    
    '''<remarks/>
    CREATE
    
    '''<remarks/>
    MODIFY
    
    '''<remarks/>
    STORNO
End Enum
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Partial Public Class RelationQueryMonetaryType
    
    ''' <summary>
    ''' queryOperator has no Specified flag, so it is always written. If it is never set, it is
    ''' written as EQ, the first member of QueryOperatorType.
    ''' </summary>
    Private queryOperatorField As QueryOperatorType
    
    ''' <summary>
    ''' queryValue is always written as well. An unset value goes out as 0, written with a dot as
    ''' the decimal separator whatever the thread culture.
    ''' </summary>
    Private queryValueField As Decimal
    
    '''<remarks/>
    Public Property queryOperator() As QueryOperatorType
        Get
            ' Each instance holds exactly one operator and one value. Bounding a value from both
            ' sides therefore takes two instances.
            Return Me.queryOperatorField
        End Get
        Set
            Me.queryOperatorField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property queryValue() As Decimal
        Get
            Return Me.queryValueField
        End Get
        Set
            Me.queryValueField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Public Enum QueryOperatorType
    
    '''<remarks/>
    EQ
    
    '''<remarks/>
    GT
    
    '''<remarks/>
    GTE
    
    '''<remarks/>
    LT
    
    '''<remarks/>
    LTE
End Enum
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Partial Public Class RelationQueryDateType
    
    ''' <summary>
    ''' As in RelationQueryMonetaryType, an unset operator is written as EQ, the enum's first
    ''' member, because there is no flag to omit it.
    ''' </summary>
    Private queryOperatorField As QueryOperatorType
    
    ''' <summary>
    ''' queryValue here carries DataType date, so only the day is sent and any time of day set on it
    ''' is dropped when writing. An unset value is sent as the day of Date.MinValue.
    ''' </summary>
    Private queryValueField As Date
    
    '''<remarks/>
    Public Property queryOperator() As QueryOperatorType
        Get
            Return Me.queryOperatorField
        End Get
        Set
            Me.queryOperatorField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
    Public Property queryValue() As Date
        Get
            Return Me.queryValueField
        End Get
        Set
            Me.queryValueField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Public Enum SourceType
    
    '''<remarks/>
    WEB
    
    '''<remarks/>
    XML
    
    '''<remarks/>
    MGM
    
    '''<remarks/>
    OPG
    
    '''<remarks/>
    OSZ
End Enum
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Partial Public Class DateTimeIntervalParamType
    
    ''' <summary>
    ''' Both bounds are full xs:dateTime values with their time part, and both are always written.
    ''' Nothing here checks that dateTimeFrom comes before dateTimeTo.
    ''' </summary>
    Private dateTimeFromField As Date
    
    Private dateTimeToField As Date
    
    '''<remarks/>
    Public Property dateTimeFrom() As Date
        Get
            ' An unset bound returns Date.MinValue, which is then written like any other date. Set
            ' both bounds before the object is serialized.
            Return Me.dateTimeFromField
        End Get
        Set
            ' The Kind of the assigned Date matters when writing. A Utc value is written with Z, a
            ' Local one with its offset, and an Unspecified one with no zone.
            Me.dateTimeFromField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property dateTimeTo() As Date
        Get
            Return Me.dateTimeToField
        End Get
        Set
            Me.dateTimeToField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Public Enum InvoiceDirectionType
    
    '''<remarks/>
    INBOUND
    
    '''<remarks/>
    OUTBOUND
End Enum
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Partial Public Class InvoiceChainQueryType
    
    ''' <summary>
    ''' invoiceNumber and taxNumber are plain strings, and a Nothing value leaves its element out of
    ''' the query.
    ''' </summary>
    Private invoiceNumberField As String
    
    ''' <summary>
    ''' invoiceDirection has no Specified flag, so it is always written. If it is never set, it goes
    ''' out as INBOUND, the first member of InvoiceDirectionType.
    ''' </summary>
    Private invoiceDirectionField As InvoiceDirectionType
    
    Private taxNumberField As String
    
    '''<remarks/>
    Public Property invoiceNumber() As String
        Get
            Return Me.invoiceNumberField
        End Get
        Set
            Me.invoiceNumberField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property invoiceDirection() As InvoiceDirectionType
        Get
            Return Me.invoiceDirectionField
        End Get
        Set
            Me.invoiceDirectionField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property taxNumber() As String
        Get
            Return Me.taxNumberField
        End Get
        Set
            Me.taxNumberField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/NTCA/1.0/common")>  _
Partial Public Class CryptoType
    
    ''' <summary>
    ''' cryptoType is written as an attribute of the element, not as a child element. A Nothing
    ''' value leaves the attribute out.
    ''' </summary>
    Private cryptoTypeField As String
    
    ''' <summary>
    ''' Value maps to the element's text content, so the element has no child elements. Its text is
    ''' this value, and cryptoType sits on the same element as an attribute.
    ''' </summary>
    Private valueField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property cryptoType() As String
        Get
            Return Me.cryptoTypeField
        End Get
        Set
            Me.cryptoTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As String
        Get
            Return Me.valueField
        End Get
        Set
            ' Inside Set, value names the implicit setter parameter, which hides the property of
            ' the same name. This line therefore stores the incoming text and does not read the
            ' property back.
            Me.valueField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Partial Public Class InvoiceOperationListType
    
    ''' <summary>
    ''' compressedContent has no Specified flag and is always written. It is a single flag for the
    ''' whole list, not one flag per operation.
    ''' </summary>
    Private compressedContentField As Boolean
    
    ''' <summary>
    ''' The repeated elements are named invoiceOperation, but they hold InvoiceOperationType
    ''' objects. They are not the ManageInvoiceOperationType enum that InvoiceDigestType exposes
    ''' under the same name. They repeat directly under the list with no wrapper, and a Nothing
    ''' array writes none.
    ''' </summary>
    Private invoiceOperationField() As InvoiceOperationType
    
    '''<remarks/>
    Public Property compressedContent() As Boolean
        Get
            Return Me.compressedContentField
        End Get
        Set
            Me.compressedContentField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("invoiceOperation")>  _
    Public Property invoiceOperation() As InvoiceOperationType()
        Get
            Return Me.invoiceOperationField
        End Get
        Set
            Me.invoiceOperationField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Public Enum ManageAnnulmentOperationType
    
    '''<remarks/>
    ANNUL
End Enum
'''<remarks/>
<System.Xml.Serialization.XmlIncludeAttribute(GetType(QueryTransactionStatusRequestType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(QueryTransactionListRequestType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(QueryTaxpayerRequestType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(QueryInvoiceDigestRequestType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(QueryInvoiceDataRequestType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(QueryInvoiceChainDigestRequestType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ManageInvoiceRequestType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ManageAnnulmentRequestType)),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Partial Public Class BasicOnlineInvoiceRequestType
    Inherits BasicRequestType
    
    ''' <summary>
    ''' software follows the members inherited from BasicRequestType in the written XML. The
    ''' XmlInclude list names eight request subtypes. TokenExchangeRequest derives from this type
    ''' without being listed, so a serializer built for this base type can't handle it through
    ''' xsi:type.
    ''' </summary>
    Private softwareField As SoftwareType
    
    '''<remarks/>
    Public Property software() As SoftwareType
        Get
            Return Me.softwareField
        End Get
        Set
            Me.softwareField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Public Enum SoftwareOperationType
    
    '''<remarks/>
    LOCAL_SOFTWARE
    
    '''<remarks/>
    ONLINE_SERVICE
End Enum
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Partial Public Class QueryTransactionStatusRequestType
    Inherits BasicOnlineInvoiceRequestType
    
    ''' <summary>
    ''' transactionId is plain text, and a Nothing value drops the element from the request.
    ''' </summary>
    Private transactionIdField As String
    
    ''' <summary>
    ''' Example: setting returnOriginalRequest to True while returnOriginalRequestSpecified stays
    ''' False sends no element at all. Both must be set for True to reach the XML. Setting only the
    ''' flag sends False.
    ''' </summary>
    Private returnOriginalRequestField As Boolean
    
    Private returnOriginalRequestFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property transactionId() As String
        Get
            Return Me.transactionIdField
        End Get
        Set
            Me.transactionIdField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property returnOriginalRequest() As Boolean
        Get
            Return Me.returnOriginalRequestField
        End Get
        Set
            Me.returnOriginalRequestField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property returnOriginalRequestSpecified() As Boolean
        Get
            Return Me.returnOriginalRequestFieldSpecified
        End Get
        Set
            Me.returnOriginalRequestFieldSpecified = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Partial Public Class QueryTransactionListRequestType
    Inherits BasicOnlineInvoiceRequestType
    
    ''' <summary>
    ''' page has no Specified flag, so a request whose page was never set sends page 0. Assign the
    ''' page number before each request is serialized.
    ''' </summary>
    Private pageField As Integer
    
    ''' <summary>
    ''' insDate here is a DateTimeIntervalParamType, not a Date as in the digest types. A Nothing
    ''' interval leaves the whole element out.
    ''' </summary>
    Private insDateField As DateTimeIntervalParamType
    
    ''' <summary>
    ''' requestStatus is written only when requestStatusSpecified is True. While the flag is False
    ''' the enum value is ignored, and that value is RECEIVED by default.
    ''' </summary>
    Private requestStatusField As RequestStatusType
    
    Private requestStatusFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property page() As Integer
        Get
            Return Me.pageField
        End Get
        Set
            Me.pageField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property insDate() As DateTimeIntervalParamType
        Get
            Return Me.insDateField
        End Get
        Set
            Me.insDateField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property requestStatus() As RequestStatusType
        Get
            Return Me.requestStatusField
        End Get
        Set
            Me.requestStatusField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property requestStatusSpecified() As Boolean
        Get
            Return Me.requestStatusFieldSpecified
        End Get
        Set
            Me.requestStatusFieldSpecified = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Public Enum RequestStatusType
    
    '''<remarks/>
    RECEIVED
    
    '''<remarks/>
    PROCESSING
    
    '''<remarks/>
    SAVED
    
    '''<remarks/>
    FINISHED
    
    '''<remarks/>
    NOTIFIED
End Enum
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Partial Public Class QueryTaxpayerRequestType
    Inherits BasicOnlineInvoiceRequestType
    
    ''' <summary>
    ''' taxNumber is held as text and not checked here. Nothing leaves the element out of the
    ''' request.
    ''' </summary>
    Private taxNumberField As String
    
    '''<remarks/>
    Public Property taxNumber() As String
        Get
            Return Me.taxNumberField
        End Get
        Set
            Me.taxNumberField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Partial Public Class QueryInvoiceDigestRequestType
    Inherits BasicOnlineInvoiceRequestType
    
    ''' <summary>
    ''' page is always written, and a request whose page was never set sends 0.
    ''' </summary>
    Private pageField As Integer
    
    ''' <summary>
    ''' invoiceDirection has no Specified flag, so an untouched request is written with INBOUND, the
    ''' first member of InvoiceDirectionType.
    ''' </summary>
    Private invoiceDirectionField As InvoiceDirectionType
    
    ''' <summary>
    ''' A Nothing invoiceQueryParams leaves its element out; this class builds no default
    ''' parameters.
    ''' </summary>
    Private invoiceQueryParamsField As InvoiceQueryParamsType
    
    '''<remarks/>
    Public Property page() As Integer
        Get
            Return Me.pageField
        End Get
        Set
            Me.pageField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property invoiceDirection() As InvoiceDirectionType
        Get
            Return Me.invoiceDirectionField
        End Get
        Set
            Me.invoiceDirectionField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property invoiceQueryParams() As InvoiceQueryParamsType
        Get
            Return Me.invoiceQueryParamsField
        End Get
        Set
            Me.invoiceQueryParamsField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Partial Public Class QueryInvoiceDataRequestType
    Inherits BasicOnlineInvoiceRequestType
    
    ''' <summary>
    ''' invoiceNumberQuery is the only member added here. A Nothing value leaves the request with
    ''' only the inherited members.
    ''' </summary>
    Private invoiceNumberQueryField As InvoiceNumberQueryType
    
    '''<remarks/>
    Public Property invoiceNumberQuery() As InvoiceNumberQueryType
        Get
            Return Me.invoiceNumberQueryField
        End Get
        Set
            Me.invoiceNumberQueryField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Partial Public Class QueryInvoiceChainDigestRequestType
    Inherits BasicOnlineInvoiceRequestType
    
    ''' <summary>
    ''' page is always written, as in the other paged requests, and an untouched request sends 0.
    ''' </summary>
    Private pageField As Integer
    
    ''' <summary>
    ''' invoiceChainQuery holds the invoice number, direction and tax number, and a Nothing value
    ''' drops the element.
    ''' </summary>
    Private invoiceChainQueryField As InvoiceChainQueryType
    
    '''<remarks/>
    Public Property page() As Integer
        Get
            Return Me.pageField
        End Get
        Set
            Me.pageField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property invoiceChainQuery() As InvoiceChainQueryType
        Get
            Return Me.invoiceChainQueryField
        End Get
        Set
            Me.invoiceChainQueryField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Partial Public Class ManageInvoiceRequestType
    Inherits BasicOnlineInvoiceRequestType
    
    ''' <summary>
    ''' exchangeToken is a String written as plain element text. encodedExchangeToken in
    ''' TokenExchangeResponseType is a Byte array decoded from base64. Nothing in these classes
    ''' converts one into the other.
    ''' </summary>
    Private exchangeTokenField As String
    
    ''' <summary>
    ''' invoiceOperations is written after exchangeToken, following declaration order, and both come
    ''' after the inherited members.
    ''' </summary>
    Private invoiceOperationsField As InvoiceOperationListType
    
    '''<remarks/>
    Public Property exchangeToken() As String
        Get
            Return Me.exchangeTokenField
        End Get
        Set
            Me.exchangeTokenField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property invoiceOperations() As InvoiceOperationListType
        Get
            Return Me.invoiceOperationsField
        End Get
        Set
            Me.invoiceOperationsField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Partial Public Class ManageAnnulmentRequestType
    Inherits BasicOnlineInvoiceRequestType
    
    ''' <summary>
    ''' exchangeToken follows the same rule as in ManageInvoiceRequestType: it is plain text and
    ''' dropped when Nothing.
    ''' </summary>
    Private exchangeTokenField As String
    
    ''' <summary>
    ''' Unlike invoiceOperations, this array has no list class of its own. XmlArrayItem wraps the
    ''' items in an annulmentOperations element and names each item annulmentOperation. A Nothing
    ''' array omits the wrapper, an empty one writes an empty wrapper, and Nothing entries are
    ''' skipped rather than written as nil.
    ''' </summary>
    Private annulmentOperationsField() As AnnulmentOperationType
    
    '''<remarks/>
    Public Property exchangeToken() As String
        Get
            Return Me.exchangeTokenField
        End Get
        Set
            Me.exchangeTokenField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("annulmentOperation", IsNullable:=false)>  _
    Public Property annulmentOperations() As AnnulmentOperationType()
        Get
            Return Me.annulmentOperationsField
        End Get
        Set
            Me.annulmentOperationsField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Partial Public Class AnnulmentDataType
    
    ''' <summary>
    ''' annulmentVerificationStatus has no Specified flag. A reply without it reads NOT_VERIFIABLE,
    ''' the enum's first member.
    ''' </summary>
    Private annulmentVerificationStatusField As AnnulmentVerificationStatusType
    
    ''' <summary>
    ''' annulmentDecisionDate has no DataType and carries both date and time. Only
    ''' annulmentDecisionDateSpecified tells a real decision date from Date.MinValue.
    ''' </summary>
    Private annulmentDecisionDateField As Date
    
    Private annulmentDecisionDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' annulmentDecisionUser is plain text and is Nothing when the reply omits it.
    ''' </summary>
    Private annulmentDecisionUserField As String
    
    '''<remarks/>
    Public Property annulmentVerificationStatus() As AnnulmentVerificationStatusType
        Get
            Return Me.annulmentVerificationStatusField
        End Get
        Set
            Me.annulmentVerificationStatusField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property annulmentDecisionDate() As Date
        Get
            Return Me.annulmentDecisionDateField
        End Get
        Set
            Me.annulmentDecisionDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property annulmentDecisionDateSpecified() As Boolean
        Get
            Return Me.annulmentDecisionDateFieldSpecified
        End Get
        Set
            Me.annulmentDecisionDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property annulmentDecisionUser() As String
        Get
            Return Me.annulmentDecisionUserField
        End Get
        Set
            Me.annulmentDecisionUserField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Public Enum AnnulmentVerificationStatusType
    
    '''<remarks/>
    NOT_VERIFIABLE
    
    '''<remarks/>
    VERIFICATION_PENDING
    
    '''<remarks/>
    VERIFICATION_DONE
    
    '''<remarks/>
    VERIFICATION_REJECTED
End Enum
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Partial Public Class PointerType
    
    Private tagField As String
    
    Private valueField As String
    
    ''' <summary>
    ''' line is typed String even though its XML type is nonNegativeInteger, so the number stays as
    ''' text. Example: as strings, 10 sorts before 9 because the character 1 precedes 9. Parse the
    ''' text before comparing line numbers.
    ''' </summary>
    Private lineField As String
    
    Private originalInvoiceNumberField As String
    
    '''<remarks/>
    Public Property tag() As String
        Get
            ' tag, value and originalInvoiceNumber are kept as text. A Nothing member leaves its
            ' element out, and the members do not depend on each other.
            Return Me.tagField
        End Get
        Set
            Me.tagField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property value() As String
        Get
            Return Me.valueField
        End Get
        Set
            ' As in CryptoType.Value, value here is the setter parameter, not this property, so
            ' the incoming text is what gets stored.
            Me.valueField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger")>  _
    Public Property line() As String
        Get
            Return Me.lineField
        End Get
        Set
            Me.lineField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property originalInvoiceNumber() As String
        Get
            Return Me.originalInvoiceNumberField
        End Get
        Set
            Me.originalInvoiceNumberField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Partial Public Class BusinessValidationResultType
    
    ''' <summary>
    ''' The first member of BusinessResultCodeType is ERROR. It is written without the brackets,
    ''' which only escape the keyword in Visual Basic. An absent code therefore reads as ERROR.
    ''' </summary>
    Private validationResultCodeField As BusinessResultCodeType
    
    ''' <summary>
    ''' validationErrorCode and message are plain text. Nothing here maps one to the other.
    ''' </summary>
    Private validationErrorCodeField As String
    
    Private messageField As String
    
    ''' <summary>
    ''' pointer is Nothing when the reply gives no location, so check it before reading tag, value
    ''' or line.
    ''' </summary>
    Private pointerField As PointerType
    
    '''<remarks/>
    Public Property validationResultCode() As BusinessResultCodeType
        Get
            Return Me.validationResultCodeField
        End Get
        Set
            Me.validationResultCodeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property validationErrorCode() As String
        Get
            Return Me.validationErrorCodeField
        End Get
        Set
            Me.validationErrorCodeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property message() As String
        Get
            Return Me.messageField
        End Get
        Set
            Me.messageField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property pointer() As PointerType
        Get
            Return Me.pointerField
        End Get
        Set
            Me.pointerField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/NTCA/1.0/common")>  _
Public Enum BusinessResultCodeType
    
    '''<remarks/>
    [ERROR]
    
    '''<remarks/>
    WARN
    
    '''<remarks/>
    INFO
End Enum
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Partial Public Class ProcessingResultType
    
    ''' <summary>
    ''' Unlike in InvoiceDigestType and AuditDataType, index has no Specified flag here. It is
    ''' always written and reads 0 when absent, while batchIndex stays optional.
    ''' </summary>
    Private indexField As Integer
    
    Private batchIndexField As Integer
    
    Private batchIndexFieldSpecified As Boolean
    
    ''' <summary>
    ''' invoiceStatus has no Specified flag. An absent status reads RECEIVED, the enum's first
    ''' member.
    ''' </summary>
    Private invoiceStatusField As InvoiceStatusType
    
    ''' <summary>
    ''' Both message arrays repeat without a wrapper. A result with no messages gives Nothing, not
    ''' an empty array.
    ''' </summary>
    Private technicalValidationMessagesField() As TechnicalValidationResultType
    
    Private businessValidationMessagesField() As BusinessValidationResultType
    
    ''' <summary>
    ''' compressedContentIndicator has no Specified flag and reads False when absent. The only data
    ''' it sits beside is originalRequest.
    ''' </summary>
    Private compressedContentIndicatorField As Boolean
    
    ''' <summary>
    ''' originalRequest is decoded from base64 into raw bytes and kept as received. Nothing here
    ''' unpacks them when compressedContentIndicator is True.
    ''' </summary>
    Private originalRequestField() As Byte
    
    '''<remarks/>
    Public Property index() As Integer
        Get
            Return Me.indexField
        End Get
        Set
            Me.indexField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property batchIndex() As Integer
        Get
            Return Me.batchIndexField
        End Get
        Set
            Me.batchIndexField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property batchIndexSpecified() As Boolean
        Get
            Return Me.batchIndexFieldSpecified
        End Get
        Set
            Me.batchIndexFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property invoiceStatus() As InvoiceStatusType
        Get
            Return Me.invoiceStatusField
        End Get
        Set
            Me.invoiceStatusField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("technicalValidationMessages")>  _
    Public Property technicalValidationMessages() As TechnicalValidationResultType()
        Get
            Return Me.technicalValidationMessagesField
        End Get
        Set
            Me.technicalValidationMessagesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("businessValidationMessages")>  _
    Public Property businessValidationMessages() As BusinessValidationResultType()
        Get
            Return Me.businessValidationMessagesField
        End Get
        Set
            Me.businessValidationMessagesField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property compressedContentIndicator() As Boolean
        Get
            Return Me.compressedContentIndicatorField
        End Get
        Set
            Me.compressedContentIndicatorField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
    Public Property originalRequest() As Byte()
        Get
            Return Me.originalRequestField
        End Get
        Set
            Me.originalRequestField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Public Enum InvoiceStatusType
    
    '''<remarks/>
    RECEIVED
    
    '''<remarks/>
    PROCESSING
    
    '''<remarks/>
    SAVED
    
    '''<remarks/>
    DONE
    
    '''<remarks/>
    ABORTED
End Enum
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/NTCA/1.0/common")>  _
Partial Public Class TechnicalValidationResultType
    
    ''' <summary>
    ''' This type sits in the common namespace. The first member of TechnicalResultCodeType is
    ''' CRITICAL, so an absent result code reads CRITICAL, not ERROR.
    ''' </summary>
    Private validationResultCodeField As TechnicalResultCodeType
    
    ''' <summary>
    ''' Unlike BusinessValidationResultType, this type has no pointer member, so its messages carry
    ''' no location within the request.
    ''' </summary>
    Private validationErrorCodeField As String
    
    Private messageField As String
    
    '''<remarks/>
    Public Property validationResultCode() As TechnicalResultCodeType
        Get
            Return Me.validationResultCodeField
        End Get
        Set
            Me.validationResultCodeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property validationErrorCode() As String
        Get
            Return Me.validationErrorCodeField
        End Get
        Set
            Me.validationErrorCodeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property message() As String
        Get
            Return Me.messageField
        End Get
        Set
            Me.messageField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/NTCA/1.0/common")>  _
Public Enum TechnicalResultCodeType
    
    '''<remarks/>
    CRITICAL
    
    '''<remarks/>
    [ERROR]
End Enum
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Partial Public Class ProcessingResultListType
    
    ''' <summary>
    ''' processingResult repeats without a wrapper and stays Nothing when the reply lists none.
    ''' </summary>
    Private processingResultField() As ProcessingResultType
    
    ''' <summary>
    ''' originalRequestVersion is always written. Its zero value, Item10, goes out as 1.0 when it is
    ''' never set.
    ''' </summary>
    Private originalRequestVersionField As OriginalRequestVersionType
    
    ''' <summary>
    ''' annulmentData is Nothing when the reply carries none, and a Nothing value is left out when
    ''' writing.
    ''' </summary>
    Private annulmentDataField As AnnulmentDataType
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("processingResult")>  _
    Public Property processingResult() As ProcessingResultType()
        Get
            Return Me.processingResultField
        End Get
        Set
            Me.processingResultField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property originalRequestVersion() As OriginalRequestVersionType
        Get
            Return Me.originalRequestVersionField
        End Get
        Set
            Me.originalRequestVersionField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property annulmentData() As AnnulmentDataType
        Get
            Return Me.annulmentDataField
        End Get
        Set
            Me.annulmentDataField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Public Enum OriginalRequestVersionType
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("1.0")>  _
    Item10
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("1.1")>  _
    Item11
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("2.0")>  _
    Item20
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("3.0")>  _
    Item30
End Enum
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Partial Public Class TransactionType
    
    ''' <summary>
    ''' insDate has no DataType and carries the time as an xs:dateTime. With no Specified flag, a
    ''' missing element reads as Date.MinValue.
    ''' </summary>
    Private insDateField As Date
    
    Private insCusUserField As String
    
    Private sourceField As SourceType
    
    Private transactionIdField As String
    
    ''' <summary>
    ''' Unlike in QueryTransactionListRequestType, requestStatus has no Specified flag here. It is
    ''' always written and reads RECEIVED when absent.
    ''' </summary>
    Private requestStatusField As RequestStatusType
    
    ''' <summary>
    ''' technicalAnnulment reads False both for an explicit false and for a missing element; the two
    ''' can't be told apart here.
    ''' </summary>
    Private technicalAnnulmentField As Boolean
    
    Private originalRequestVersionField As OriginalRequestVersionType
    
    ''' <summary>
    ''' itemCount is an Integer with no flag, and a missing element reads 0. Text beyond the Int32
    ''' range makes deserialization fail.
    ''' </summary>
    Private itemCountField As Integer
    
    '''<remarks/>
    Public Property insDate() As Date
        Get
            Return Me.insDateField
        End Get
        Set
            Me.insDateField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property insCusUser() As String
        Get
            Return Me.insCusUserField
        End Get
        Set
            Me.insCusUserField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property source() As SourceType
        Get
            Return Me.sourceField
        End Get
        Set
            Me.sourceField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property transactionId() As String
        Get
            Return Me.transactionIdField
        End Get
        Set
            Me.transactionIdField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property requestStatus() As RequestStatusType
        Get
            Return Me.requestStatusField
        End Get
        Set
            Me.requestStatusField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property technicalAnnulment() As Boolean
        Get
            Return Me.technicalAnnulmentField
        End Get
        Set
            Me.technicalAnnulmentField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property originalRequestVersion() As OriginalRequestVersionType
        Get
            Return Me.originalRequestVersionField
        End Get
        Set
            Me.originalRequestVersionField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property itemCount() As Integer
        Get
            Return Me.itemCountField
        End Get
        Set
            Me.itemCountField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Partial Public Class TransactionListResultType
    
    ''' <summary>
    ''' The two page counters follow the same rule as in InvoiceDigestResultType. They are always
    ''' written and read 0 when missing, and nothing keeps currentPage within availablePage.
    ''' </summary>
    Private currentPageField As Integer
    
    Private availablePageField As Integer
    
    ''' <summary>
    ''' transaction repeats without a wrapper and stays Nothing on a page with no transactions.
    ''' </summary>
    Private transactionField() As TransactionType
    
    '''<remarks/>
    Public Property currentPage() As Integer
        Get
            Return Me.currentPageField
        End Get
        Set
            Me.currentPageField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property availablePage() As Integer
        Get
            Return Me.availablePageField
        End Get
        Set
            Me.availablePageField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("transaction")>  _
    Public Property transaction() As TransactionType()
        Get
            Return Me.transactionField
        End Get
        Set
            Me.transactionField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Partial Public Class TaxpayerAddressItemType
    
    ''' <summary>
    ''' taxpayerAddressType has no Specified flag. An absent type reads as the first member of
    ''' TaxpayerAddressTypeType.
    ''' </summary>
    Private taxpayerAddressTypeField As TaxpayerAddressTypeType
    
    ''' <summary>
    ''' taxpayerAddress is Nothing when the reply omits it, so check it before reading any address
    ''' detail.
    ''' </summary>
    Private taxpayerAddressField As DetailedAddressType
    
    '''<remarks/>
    Public Property taxpayerAddressType() As TaxpayerAddressTypeType
        Get
            Return Me.taxpayerAddressTypeField
        End Get
        Set
            Me.taxpayerAddressTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property taxpayerAddress() As DetailedAddressType
        Get
            Return Me.taxpayerAddressField
        End Get
        Set
            Me.taxpayerAddressField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Public Enum TaxpayerAddressTypeType
    
    '''<remarks/>
    HQ
    
    '''<remarks/>
    SITE
    
    '''<remarks/>
    BRANCH
End Enum
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Partial Public Class TaxpayerDataType
    
    ''' <summary>
    ''' The name fields are plain text, and each one is Nothing when the reply omits it.
    ''' </summary>
    Private taxpayerNameField As String
    
    Private taxpayerShortNameField As String
    
    Private taxNumberDetailField As TaxNumberType
    
    ''' <summary>
    ''' incorporation has no Specified flag. An absent value reads ORGANIZATION, the enum's first
    ''' member.
    ''' </summary>
    Private incorporationField As IncorporationType
    
    ''' <summary>
    ''' vatGroupMembership is held as text and is not parsed into a number or a flag.
    ''' </summary>
    Private vatGroupMembershipField As String
    
    ''' <summary>
    ''' taxpayerAddressList is wrapped: an element named taxpayerAddressList holds one
    ''' taxpayerAddressItem per entry. An absent wrapper leaves Nothing, an empty one reads as a
    ''' zero-length array, and Nothing entries are skipped when writing.
    ''' </summary>
    Private taxpayerAddressListField() As TaxpayerAddressItemType
    
    '''<remarks/>
    Public Property taxpayerName() As String
        Get
            Return Me.taxpayerNameField
        End Get
        Set
            Me.taxpayerNameField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property taxpayerShortName() As String
        Get
            Return Me.taxpayerShortNameField
        End Get
        Set
            Me.taxpayerShortNameField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property taxNumberDetail() As TaxNumberType
        Get
            Return Me.taxNumberDetailField
        End Get
        Set
            Me.taxNumberDetailField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property incorporation() As IncorporationType
        Get
            Return Me.incorporationField
        End Get
        Set
            Me.incorporationField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property vatGroupMembership() As String
        Get
            Return Me.vatGroupMembershipField
        End Get
        Set
            Me.vatGroupMembershipField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("taxpayerAddressItem", IsNullable:=false)>  _
    Public Property taxpayerAddressList() As TaxpayerAddressItemType()
        Get
            Return Me.taxpayerAddressListField
        End Get
        Set
            Me.taxpayerAddressListField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Public Enum IncorporationType
    
    '''<remarks/>
    ORGANIZATION
    
    '''<remarks/>
    SELF_EMPLOYED
    
    '''<remarks/>
    TAXABLE_PERSON
End Enum
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Partial Public Class NewCreatedLinesType
    
    ''' <summary>
    ''' Both bounds are text, though typed nonNegativeInteger in XML. Nothing here checks that the
    ''' start is no greater than the end.
    ''' </summary>
    Private lineNumberIntervalStartField As String
    
    Private lineNumberIntervalEndField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger")>  _
    Public Property lineNumberIntervalStart() As String
        Get
            ' Example: a start of 8 and an end of 12 compare the wrong way round as strings,
            ' because 12 sorts before 8. Parse both, for instance with Integer.Parse, before
            ' comparing them.
            Return Me.lineNumberIntervalStartField
        End Get
        Set
            Me.lineNumberIntervalStartField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger")>  _
    Public Property lineNumberIntervalEnd() As String
        Get
            Return Me.lineNumberIntervalEndField
        End Get
        Set
            Me.lineNumberIntervalEndField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Partial Public Class InvoiceLinesType
    
    ''' <summary>
    ''' maxLineNumber is text typed nonNegativeInteger in XML. Compare it with line numbers only
    ''' after parsing it.
    ''' </summary>
    Private maxLineNumberField As String
    
    ''' <summary>
    ''' newCreatedLines repeats without a wrapper and stays Nothing when the reply lists none.
    ''' </summary>
    Private newCreatedLinesField() As NewCreatedLinesType
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger")>  _
    Public Property maxLineNumber() As String
        Get
            Return Me.maxLineNumberField
        End Get
        Set
            Me.maxLineNumberField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("newCreatedLines")>  _
    Public Property newCreatedLines() As NewCreatedLinesType()
        Get
            Return Me.newCreatedLinesField
        End Get
        Set
            Me.newCreatedLinesField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Partial Public Class InvoiceChainElementType
    
    ''' <summary>
    ''' Each of the three members is Nothing when the reply omits it. Check invoiceChainDigest
    ''' before reading invoice numbers from a chain element.
    ''' </summary>
    Private invoiceChainDigestField As InvoiceChainDigestType
    
    Private invoiceLinesField As InvoiceLinesType
    
    ''' <summary>
    ''' invoiceReferenceData holds the modification link for this element of the chain, including
    ''' the Item that is either an Integer or a Date.
    ''' </summary>
    Private invoiceReferenceDataField As InvoiceReferenceDataType
    
    '''<remarks/>
    Public Property invoiceChainDigest() As InvoiceChainDigestType
        Get
            Return Me.invoiceChainDigestField
        End Get
        Set
            Me.invoiceChainDigestField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property invoiceLines() As InvoiceLinesType
        Get
            Return Me.invoiceLinesField
        End Get
        Set
            Me.invoiceLinesField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property invoiceReferenceData() As InvoiceReferenceDataType
        Get
            Return Me.invoiceReferenceDataField
        End Get
        Set
            Me.invoiceReferenceDataField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/NTCA/1.0/common")>  _
Partial Public Class NotificationType
    
    ''' <summary>
    ''' notificationCode and notificationText are plain text. Each is Nothing when absent, and they
    ''' are not linked to each other in this class.
    ''' </summary>
    Private notificationCodeField As String
    
    Private notificationTextField As String
    
    '''<remarks/>
    Public Property notificationCode() As String
        Get
            Return Me.notificationCodeField
        End Get
        Set
            Me.notificationCodeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property notificationText() As String
        Get
            Return Me.notificationTextField
        End Get
        Set
            Me.notificationTextField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/NTCA/1.0/common")>  _
Partial Public Class BasicResultType
    
    ''' <summary>
    ''' funcCode has no Specified flag, and its first member is OK. A result element with no
    ''' funcCode therefore reads as OK. ERROR is written without the Visual Basic brackets.
    ''' </summary>
    Private funcCodeField As FunctionCodeType
    
    ''' <summary>
    ''' errorCode and message are plain text and are Nothing when the reply omits them. This class
    ''' does not link them to funcCode.
    ''' </summary>
    Private errorCodeField As String
    
    Private messageField As String
    
    ''' <summary>
    ''' notifications is wrapped: a notifications element holds one notification per entry. An
    ''' absent wrapper leaves Nothing, and an empty wrapper reads as a zero-length array.
    ''' </summary>
    Private notificationsField() As NotificationType
    
    '''<remarks/>
    Public Property funcCode() As FunctionCodeType
        Get
            Return Me.funcCodeField
        End Get
        Set
            Me.funcCodeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property errorCode() As String
        Get
            Return Me.errorCodeField
        End Get
        Set
            Me.errorCodeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property message() As String
        Get
            Return Me.messageField
        End Get
        Set
            Me.messageField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("notification", IsNullable:=false)>  _
    Public Property notifications() As NotificationType()
        Get
            Return Me.notificationsField
        End Get
        Set
            Me.notificationsField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/NTCA/1.0/common")>  _
Public Enum FunctionCodeType
    
    '''<remarks/>
    OK
    
    '''<remarks/>
    [ERROR]
End Enum
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Partial Public Class QueryTransactionStatusResponseType
    Inherits BasicOnlineInvoiceResponseType
    
    ''' <summary>
    ''' processingResults is Nothing when the reply omits it, so check it before reading
    ''' processingResult.
    ''' </summary>
    Private processingResultsField As ProcessingResultListType
    
    '''<remarks/>
    Public Property processingResults() As ProcessingResultListType
        Get
            Return Me.processingResultsField
        End Get
        Set
            Me.processingResultsField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Partial Public Class QueryTransactionListResponseType
    Inherits BasicOnlineInvoiceResponseType
    
    ''' <summary>
    ''' transactionListResult is Nothing when absent. Its page counters and transactions are reached
    ''' only through it.
    ''' </summary>
    Private transactionListResultField As TransactionListResultType
    
    '''<remarks/>
    Public Property transactionListResult() As TransactionListResultType
        Get
            Return Me.transactionListResultField
        End Get
        Set
            Me.transactionListResultField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Partial Public Class QueryInvoiceDigestResponseType
    Inherits BasicOnlineInvoiceResponseType
    
    ''' <summary>
    ''' invoiceDigestResult is Nothing when the reply omits it. Reach the rows as
    ''' invoiceDigestResult.invoiceDigest only after a Nothing check at both levels.
    ''' </summary>
    Private invoiceDigestResultField As InvoiceDigestResultType
    
    '''<remarks/>
    Public Property invoiceDigestResult() As InvoiceDigestResultType
        Get
            Return Me.invoiceDigestResultField
        End Get
        Set
            Me.invoiceDigestResultField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Partial Public Class QueryInvoiceDataResponseType
    Inherits BasicOnlineInvoiceResponseType
    
    ''' <summary>
    ''' invoiceDataResult is Nothing when absent; the invoice bytes sit in its invoiceData.
    ''' </summary>
    Private invoiceDataResultField As InvoiceDataResultType
    
    '''<remarks/>
    Public Property invoiceDataResult() As InvoiceDataResultType
        Get
            Return Me.invoiceDataResultField
        End Get
        Set
            Me.invoiceDataResultField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Partial Public Class QueryInvoiceCheckResponseType
    Inherits BasicOnlineInvoiceResponseType
    
    ''' <summary>
    ''' invoiceCheckResult has no Specified flag, so a missing element reads False, the same as a
    ''' reply stating False.
    ''' </summary>
    Private invoiceCheckResultField As Boolean
    
    '''<remarks/>
    Public Property invoiceCheckResult() As Boolean
        Get
            Return Me.invoiceCheckResultField
        End Get
        Set
            Me.invoiceCheckResultField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Partial Public Class QueryInvoiceChainDigestResponseType
    Inherits BasicOnlineInvoiceResponseType
    
    ''' <summary>
    ''' invoiceChainDigestResult is Nothing when absent, and the chain element array inside it may
    ''' be Nothing as well.
    ''' </summary>
    Private invoiceChainDigestResultField As InvoiceChainDigestResultType
    
    '''<remarks/>
    Public Property invoiceChainDigestResult() As InvoiceChainDigestResultType
        Get
            Return Me.invoiceChainDigestResultField
        End Get
        Set
            Me.invoiceChainDigestResultField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Partial Public Class GeneralErrorResponseType
    Inherits GeneralErrorHeaderResponseType
    
    ''' <summary>
    ''' This type inherits from the common-namespace error header, not from
    ''' BasicOnlineInvoiceResponseType, so software is declared again here. It is written after
    ''' header and result.
    ''' </summary>
    Private softwareField As SoftwareType
    
    ''' <summary>
    ''' technicalValidationMessages repeats without a wrapper after software and stays Nothing when
    ''' the reply lists none.
    ''' </summary>
    Private technicalValidationMessagesField() As TechnicalValidationResultType
    
    '''<remarks/>
    Public Property software() As SoftwareType
        Get
            Return Me.softwareField
        End Get
        Set
            Me.softwareField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("technicalValidationMessages")>  _
    Public Property technicalValidationMessages() As TechnicalValidationResultType()
        Get
            Return Me.technicalValidationMessagesField
        End Get
        Set
            Me.technicalValidationMessagesField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://schemas.nav.gov.hu/NTCA/1.0/common"),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://schemas.nav.gov.hu/NTCA/1.0/common", IsNullable:=false)>  _
Partial Public Class GeneralExceptionResponse
    Inherits BasicResultType
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api"),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api", IsNullable:=false)>  _
Partial Public Class GeneralErrorResponse
    Inherits GeneralErrorResponseType
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api"),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api", IsNullable:=false)>  _
Partial Public Class ManageInvoiceRequest
    Inherits ManageInvoiceRequestType
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api"),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api", IsNullable:=false)>  _
Partial Public Class ManageInvoiceResponse
    Inherits TransactionResponseType
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api"),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api", IsNullable:=false)>  _
Partial Public Class QueryInvoiceDataRequest
    Inherits QueryInvoiceDataRequestType
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api"),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api", IsNullable:=false)>  _
Partial Public Class QueryInvoiceDataResponse
    Inherits QueryInvoiceDataResponseType
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api"),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api", IsNullable:=false)>  _
Partial Public Class QueryTransactionStatusRequest
    Inherits QueryTransactionStatusRequestType
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api"),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api", IsNullable:=false)>  _
Partial Public Class QueryTransactionStatusResponse
    Inherits QueryTransactionStatusResponseType
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api"),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api", IsNullable:=false)>  _
Partial Public Class TokenExchangeRequest
    Inherits BasicOnlineInvoiceRequestType
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api"),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api", IsNullable:=false)>  _
Partial Public Class TokenExchangeResponse
    Inherits TokenExchangeResponseType
End Class
