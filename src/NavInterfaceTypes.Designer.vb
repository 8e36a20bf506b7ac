Option Strict Off
Option Explicit On


'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Partial Public Class SoftwareType
    
    Private softwareIdField As String
    
    Private softwareNameField As String
    
    Private softwareOperationField As SoftwareOperationType
    
    Private softwareMainVersionField As String
    
    Private softwareDevNameField As String
    
    Private softwareDevContactField As String
    
    Private softwareDevCountryCodeField As String
    
    Private softwareDevTaxNumberField As String
    
    '''<remarks/>
    Public Property softwareId() As String
        Get
            Return Me.softwareIdField
        End Get
        Set
            Me.softwareIdField = Value
        End Set
    End Property
    
    '''<remarks/>
    Public Property softwareName() As String
        Get
            Return Me.softwareNameField
        End Get
        Set
            Me.softwareNameField = Value
        End Set
    End Property
    
    '''<remarks/>
    Public Property softwareOperation() As SoftwareOperationType
        Get
            Return Me.softwareOperationField
        End Get
        Set
            Me.softwareOperationField = Value
        End Set
    End Property
    
    '''<remarks/>
    Public Property softwareMainVersion() As String
        Get
            Return Me.softwareMainVersionField
        End Get
        Set
            Me.softwareMainVersionField = Value
        End Set
    End Property
    
    '''<remarks/>
    Public Property softwareDevName() As String
        Get
            Return Me.softwareDevNameField
        End Get
        Set
            Me.softwareDevNameField = Value
        End Set
    End Property
    
    '''<remarks/>
    Public Property softwareDevContact() As String
        Get
            Return Me.softwareDevContactField
        End Get
        Set
            Me.softwareDevContactField = Value
        End Set
    End Property
    
    '''<remarks/>
    Public Property softwareDevCountryCode() As String
        Get
            Return Me.softwareDevCountryCodeField
        End Get
        Set
            Me.softwareDevCountryCodeField = Value
        End Set
    End Property
    
    '''<remarks/>
    Public Property softwareDevTaxNumber() As String
        Get
            Return Me.softwareDevTaxNumberField
        End Get
        Set
            Me.softwareDevTaxNumberField = Value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Partial Public Class TransactionQueryParamsType
    
    Private transactionIdField As String
    
    Private indexField As Integer
    
    Private indexFieldSpecified As Boolean
    
    Private invoiceOperationField As ManageInvoiceOperationType
    
    Private invoiceOperationFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property transactionId() As String
        Get
            Return Me.transactionIdField
        End Get
        Set
            Me.transactionIdField = Value
        End Set
    End Property
    
    '''<remarks/>
    Public Property index() As Integer
        Get
            Return Me.indexField
        End Get
        Set
            Me.indexField = Value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property indexSpecified() As Boolean
        Get
            Return Me.indexFieldSpecified
        End Get
        Set
            Me.indexFieldSpecified = Value
        End Set
    End Property
    
    '''<remarks/>
    Public Property invoiceOperation() As ManageInvoiceOperationType
        Get
            Return Me.invoiceOperationField
        End Get
        Set
            Me.invoiceOperationField = Value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property invoiceOperationSpecified() As Boolean
        Get
            Return Me.invoiceOperationFieldSpecified
        End Get
        Set
            Me.invoiceOperationFieldSpecified = Value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Partial Public Class RelationalQueryParamsType
    
    Private invoiceDeliveryField() As RelationQueryDateType
    
    Private paymentDateField() As RelationQueryDateType
    
    Private invoiceNetAmountField() As RelationQueryMonetaryType
    
    Private invoiceNetAmountHUFField() As RelationQueryMonetaryType
    
    Private invoiceVatAmountField() As RelationQueryMonetaryType
    
    Private invoiceVatAmountHUFField() As RelationQueryMonetaryType
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("invoiceDelivery")>  _
    Public Property invoiceDelivery() As RelationQueryDateType()
        Get
            Return Me.invoiceDeliveryField
        End Get
        Set
            Me.invoiceDeliveryField = Value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("paymentDate")>  _
    Public Property paymentDate() As RelationQueryDateType()
        Get
            Return Me.paymentDateField
        End Get
        Set
            Me.paymentDateField = Value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("invoiceNetAmount")>  _
    Public Property invoiceNetAmount() As RelationQueryMonetaryType()
        Get
            Return Me.invoiceNetAmountField
        End Get
        Set
            Me.invoiceNetAmountField = Value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("invoiceNetAmountHUF")>  _
    Public Property invoiceNetAmountHUF() As RelationQueryMonetaryType()
        Get
            Return Me.invoiceNetAmountHUFField
        End Get
        Set
            Me.invoiceNetAmountHUFField = Value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("invoiceVatAmount")>  _
    Public Property invoiceVatAmount() As RelationQueryMonetaryType()
        Get
            Return Me.invoiceVatAmountField
        End Get
        Set
            Me.invoiceVatAmountField = Value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("invoiceVatAmountHUF")>  _
    Public Property invoiceVatAmountHUF() As RelationQueryMonetaryType()
        Get
            Return Me.invoiceVatAmountHUFField
        End Get
        Set
            Me.invoiceVatAmountHUFField = Value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Partial Public Class AdditionalQueryParamsType
    
    Private taxNumberField As String
    
    Private groupMemberTaxNumberField As String
    
    Private nameField As String
    
    Private invoiceCategoryField As InvoiceCategoryType
    
    Private invoiceCategoryFieldSpecified As Boolean
    
    Private paymentMethodField As PaymentMethodType
    
    Private paymentMethodFieldSpecified As Boolean
    
    Private invoiceAppearanceField As InvoiceAppearanceType
    
    Private invoiceAppearanceFieldSpecified As Boolean
    
    Private sourceField As SourceType
    
    Private sourceFieldSpecified As Boolean
    
    Private currencyField As String
    
    '''<remarks/>
    Public Property taxNumber() As String
        Get
            Return Me.taxNumberField
        End Get
        Set
            Me.taxNumberField = Value
        End Set
    End Property
    
    '''<remarks/>
    Public Property groupMemberTaxNumber() As String
        Get
            Return Me.groupMemberTaxNumberField
        End Get
        Set
            Me.groupMemberTaxNumberField = Value
        End Set
    End Property
    
    '''<remarks/>
    Public Property name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = Value
        End Set
    End Property
    
    '''<remarks/>
    Public Property invoiceCategory() As InvoiceCategoryType
        Get
            Return Me.invoiceCategoryField
        End Get
        Set
            Me.invoiceCategoryField = Value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property invoiceCategorySpecified() As Boolean
        Get
            Return Me.invoiceCategoryFieldSpecified
        End Get
        Set
            Me.invoiceCategoryFieldSpecified = Value
        End Set
    End Property
    
    '''<remarks/>
    Public Property paymentMethod() As PaymentMethodType
        Get
            Return Me.paymentMethodField
        End Get
        Set
            Me.paymentMethodField = Value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property paymentMethodSpecified() As Boolean
        Get
            Return Me.paymentMethodFieldSpecified
        End Get
        Set
            Me.paymentMethodFieldSpecified = Value
        End Set
    End Property
    
    '''<remarks/>
    Public Property invoiceAppearance() As InvoiceAppearanceType
        Get
            Return Me.invoiceAppearanceField
        End Get
        Set
            Me.invoiceAppearanceField = Value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property invoiceAppearanceSpecified() As Boolean
        Get
            Return Me.invoiceAppearanceFieldSpecified
        End Get
        Set
            Me.invoiceAppearanceFieldSpecified = Value
        End Set
    End Property
    
    '''<remarks/>
    Public Property source() As SourceType
        Get
            Return Me.sourceField
        End Get
        Set
            Me.sourceField = Value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property sourceSpecified() As Boolean
        Get
            Return Me.sourceFieldSpecified
        End Get
        Set
            Me.sourceFieldSpecified = Value
        End Set
    End Property
    
    '''<remarks/>
    Public Property currency() As String
        Get
            Return Me.currencyField
        End Get
        Set
            Me.currencyField = Value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Partial Public Class DateIntervalParamType
    
    Private dateFromField As Date
    
    Private dateToField As Date
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
    Public Property dateFrom() As Date
        Get
            Return Me.dateFromField
        End Get
        Set
            Me.dateFromField = Value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
    Public Property dateTo() As Date
        Get
            Return Me.dateToField
        End Get
        Set
            Me.dateToField = Value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Partial Public Class MandatoryQueryParamsType
    
    Private itemField As Object
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("insDate", GetType(DateTimeIntervalParamType)),  _
     System.Xml.Serialization.XmlElementAttribute("invoiceIssueDate", GetType(DateIntervalParamType)),  _
     System.Xml.Serialization.XmlElementAttribute("originalInvoiceNumber", GetType(String))>  _
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Partial Public Class InvoiceQueryParamsType
    
    Private mandatoryQueryParamsField As MandatoryQueryParamsType
    
    Private additionalQueryParamsField As AdditionalQueryParamsType
    
    Private relationalQueryParamsField As RelationalQueryParamsType
    
    Private transactionQueryParamsField As TransactionQueryParamsType
    
    '''<remarks/>
    Public Property mandatoryQueryParams() As MandatoryQueryParamsType
        Get
            Return Me.mandatoryQueryParamsField
        End Get
        Set
            Me.mandatoryQueryParamsField = Value
        End Set
    End Property
    
    '''<remarks/>
    Public Property additionalQueryParams() As AdditionalQueryParamsType
        Get
            Return Me.additionalQueryParamsField
        End Get
        Set
            Me.additionalQueryParamsField = Value
        End Set
    End Property
    
    '''<remarks/>
    Public Property relationalQueryParams() As RelationalQueryParamsType
        Get
            Return Me.relationalQueryParamsField
        End Get
        Set
            Me.relationalQueryParamsField = Value
        End Set
    End Property
    
    '''<remarks/>
    Public Property transactionQueryParams() As TransactionQueryParamsType
        Get
            Return Me.transactionQueryParamsField
        End Get
        Set
            Me.transactionQueryParamsField = Value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Partial Public Class InvoiceNumberQueryType
    
    Private invoiceNumberField As String
    
    Private invoiceDirectionField As InvoiceDirectionType
    
    Private batchIndexField As Integer
    
    Private batchIndexFieldSpecified As Boolean
    
    Private supplierTaxNumberField As String
    
    '''<remarks/>
    Public Property invoiceNumber() As String
        Get
            Return Me.invoiceNumberField
        End Get
        Set
            Me.invoiceNumberField = Value
        End Set
    End Property
    
    '''<remarks/>
    Public Property invoiceDirection() As InvoiceDirectionType
        Get
            Return Me.invoiceDirectionField
        End Get
        Set
            Me.invoiceDirectionField = Value
        End Set
    End Property
    
    '''<remarks/>
    Public Property batchIndex() As Integer
        Get
            Return Me.batchIndexField
        End Get
        Set
            Me.batchIndexField = Value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property batchIndexSpecified() As Boolean
        Get
            Return Me.batchIndexFieldSpecified
        End Get
        Set
            Me.batchIndexFieldSpecified = Value
        End Set
    End Property
    
    '''<remarks/>
    Public Property supplierTaxNumber() As String
        Get
            Return Me.supplierTaxNumberField
        End Get
        Set
            Me.supplierTaxNumberField = Value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Partial Public Class InvoiceOperationType
    
    Private indexField As Integer
    
    Private invoiceOperationField As ManageInvoiceOperationType
    
    Private invoiceDataField() As Byte
    
    Private electronicInvoiceHashField As CryptoType
    
    '''<remarks/>
    Public Property index() As Integer
        Get
            Return Me.indexField
        End Get
        Set
            Me.indexField = Value
        End Set
    End Property
    
    '''<remarks/>
    Public Property invoiceOperation() As ManageInvoiceOperationType
        Get
            Return Me.invoiceOperationField
        End Get
        Set
            Me.invoiceOperationField = Value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
    Public Property invoiceData() As Byte()
        Get
            Return Me.invoiceDataField
        End Get
        Set
            Me.invoiceDataField = Value
        End Set
    End Property
    
    '''<remarks/>
    Public Property electronicInvoiceHash() As CryptoType
        Get
            Return Me.electronicInvoiceHashField
        End Get
        Set
            Me.electronicInvoiceHashField = Value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/api")>  _
Partial Public Class AnnulmentOperationType
    
    Private indexField As Integer
    
    Private annulmentOperationField As ManageAnnulmentOperationType
    
    Private invoiceAnnulmentField() As Byte
    
    '''<remarks/>
    Public Property index() As Integer
        Get
            Return Me.indexField
        End Get
        Set
            Me.indexField = Value
        End Set
    End Property
    
    '''<remarks/>
    Public Property annulmentOperation() As ManageAnnulmentOperationType
        Get
            Return Me.annulmentOperationField
        End Get
        Set
            Me.annulmentOperationField = Value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
    Public Property invoiceAnnulment() As Byte()
        Get
            Return Me.invoiceAnnulmentField
        End Get
        Set
            Me.invoiceAnnulmentField = Value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/NTCA/1.0/common")>  _
Partial Public Class UserHeaderType
    
    Private loginField As String
    
    Private passwordHashField As CryptoType
    
    Private taxNumberField As String
    
    Private requestSignatureField As CryptoType
    
    '''<remarks/>
    Public Property login() As String
        Get
            Return Me.loginField
        End Get
        Set
            Me.loginField = Value
        End Set
    End Property
    
    '''<remarks/>
    Public Property passwordHash() As CryptoType
        Get
            Return Me.passwordHashField
        End Get
        Set
            Me.passwordHashField = Value
        End Set
    End Property
    
    '''<remarks/>
    Public Property taxNumber() As String
        Get
            Return Me.taxNumberField
        End Get
        Set
            Me.taxNumberField = Value
        End Set
    End Property
    
    '''<remarks/>
    Public Property requestSignature() As CryptoType
        Get
            Return Me.requestSignatureField
        End Get
        Set
            Me.requestSignatureField = Value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/NTCA/1.0/common"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(BasicOnlineInvoiceRequestType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(QueryTransactionStatusRequestType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(QueryTransactionListRequestType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(QueryTaxpayerRequestType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(QueryInvoiceDigestRequestType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(QueryInvoiceDataRequestType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(QueryInvoiceChainDigestRequestType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ManageInvoiceRequestType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ManageAnnulmentRequestType))>  _
Partial Public Class BasicRequestType
    
    Private headerField As BasicHeaderType
    
    Private userField As UserHeaderType
    
    '''<remarks/>
    Public Property header() As BasicHeaderType
        Get
            Return Me.headerField
        End Get
        Set
            Me.headerField = Value
        End Set
    End Property
    
    '''<remarks/>
    Public Property user() As UserHeaderType
        Get
            Return Me.userField
        End Get
        Set
            Me.userField = Value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/NTCA/1.0/common")>  _
Partial Public Class BasicHeaderType
    
    Private requestIdField As String
    
    Private timestampField As Date
    
    Private requestVersionField As String
    
    Private headerVersionField As String
    
    '''<remarks/>
    Public Property requestId() As String
        Get
            Return Me.requestIdField
        End Get
        Set
            Me.requestIdField = Value
        End Set
    End Property
    
    '''<remarks/>
    Public Property timestamp() As Date
        Get
            Return Me.timestampField
        End Get
        Set
            Me.timestampField = Value
        End Set
    End Property
    
    '''<remarks/>
    Public Property requestVersion() As String
        Get
            Return Me.requestVersionField
        End Get
        Set
            Me.requestVersionField = Value
        End Set
    End Property
    
    '''<remarks/>
    Public Property headerVersion() As String
        Get
            Return Me.headerVersionField
        End Get
        Set
            Me.headerVersionField = Value
        End Set
    End Property
End Class
