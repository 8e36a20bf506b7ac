Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization


<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Partial Public Class DiscountDataType
    
    ''' <summary>
    ''' Child elements belong to the 3.0 data namespace given in XmlType, as in every class
    ''' here. Partial lets hand-written members live in another file. A Nothing description
    ''' writes no element.
    ''' </summary>
    Private discountDescriptionField As String
    
    ''' <summary>
    ''' A Decimal cannot be Nothing, so absence is carried by the matching Specified flag and
    ''' not by the value. A 0 with its flag True is written as a real zero.
    ''' </summary>
    Private discountValueField As Decimal
    
    Private discountValueFieldSpecified As Boolean
    
    Private discountRateField As Decimal
    
    Private discountRateFieldSpecified As Boolean
    
    Public Property discountDescription() As String
        Get
            Return Me.discountDescriptionField
        End Get
        Set
            Me.discountDescriptionField = value
        End Set
    End Property
    
    Public Property discountValue() As Decimal
        Get
            Return Me.discountValueField
        End Get
        Set
            Me.discountValueField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The serializer writes discountValue only when this flag is True. Setting discountValue
    ''' to 500 without setting the flag leaves the element out. On reading, the flag becomes
    ''' True when the element is present. XmlIgnore keeps the flag itself out of the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property discountValueSpecified() As Boolean
        Get
            Return Me.discountValueFieldSpecified
        End Get
        Set
            Me.discountValueFieldSpecified = value
        End Set
    End Property
    
    Public Property discountRate() As Decimal
        Get
            Return Me.discountRateField
        End Get
        Set
            Me.discountRateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Same rule for discountRate. Its flag is independent of discountValueSpecified, so
    ''' either, both or neither value can be written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property discountRateSpecified() As Boolean
        Get
            Return Me.discountRateFieldSpecified
        End Get
        Set
            Me.discountRateFieldSpecified = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Partial Public Class LineAmountsNormalType
    
    ''' <summary>
    ''' Each part is a reference, and any part left Nothing is dropped and not written empty.
    ''' Properties are written in declaration order, so reordering them changes the element
    ''' order of the produced XML.
    ''' </summary>
    Private lineNetAmountDataField As LineNetAmountDataType
    
    Private lineVatRateField As VatRateType
    
    Private lineVatDataField As LineVatDataType
    
    Private lineGrossAmountDataField As LineGrossAmountDataType
    
    Public Property lineNetAmountData() As LineNetAmountDataType
        Get
            Return Me.lineNetAmountDataField
        End Get
        Set
            Me.lineNetAmountDataField = value
        End Set
    End Property
    
    Public Property lineVatRate() As VatRateType
        Get
            Return Me.lineVatRateField
        End Get
        Set
            Me.lineVatRateField = value
        End Set
    End Property
    
    Public Property lineVatData() As LineVatDataType
        Get
            Return Me.lineVatDataField
        End Get
        Set
            Me.lineVatDataField = value
        End Set
    End Property
    
    Public Property lineGrossAmountData() As LineGrossAmountDataType
        Get
            Return Me.lineGrossAmountDataField
        End Get
        Set
            Me.lineGrossAmountDataField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Partial Public Class VatRateType
    
    ''' <summary>
    ''' Holds one of the eight rate forms listed on Item. Nothing writes no rate element at all.
    ''' </summary>
    Private itemField As Object
    
    Private itemElementNameField As ItemChoiceType2
    
    ''' <summary>
    ''' Several of these elements share a CLR type. vatPercentage and vatContent are both
    ''' Decimal, noVatCharge and vatDomesticReverseCharge are both Boolean, and vatExemption and
    ''' vatOutOfScope are both DetailedReasonType. The value's type alone cannot pick the
    ''' element, so XmlChoiceIdentifier makes the serializer take the element name from
    ''' ItemElementName.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("marginSchemeIndicator", GetType(MarginSchemeType)),  _
     System.Xml.Serialization.XmlElementAttribute("noVatCharge", GetType(Boolean)),  _
     System.Xml.Serialization.XmlElementAttribute("vatAmountMismatch", GetType(VatAmountMismatchType)),  _
     System.Xml.Serialization.XmlElementAttribute("vatContent", GetType(Decimal)),  _
     System.Xml.Serialization.XmlElementAttribute("vatDomesticReverseCharge", GetType(Boolean)),  _
     System.Xml.Serialization.XmlElementAttribute("vatExemption", GetType(DetailedReasonType)),  _
     System.Xml.Serialization.XmlElementAttribute("vatOutOfScope", GetType(DetailedReasonType)),  _
     System.Xml.Serialization.XmlElementAttribute("vatPercentage", GetType(Decimal)),  _
     System.Xml.Serialization.XmlChoiceIdentifierAttribute("ItemElementName")>  _
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Set this together with Item, and name an element whose declared type matches the value
    ''' in Item. The serializer throws when the two disagree. XmlIgnore keeps it out of the XML,
    ''' since it only selects the element name for Item.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ItemElementName() As ItemChoiceType2
        Get
            Return Me.itemElementNameField
        End Get
        Set
            Me.itemElementNameField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Partial Public Class AggregateInvoiceLineDataType
    
    ''' <summary>
    ''' The exchange rate follows the Specified rule and is optional. lineDeliveryDate has no
    ''' flag and is always written.
    ''' </summary>
    Private lineExchangeRateField As Decimal
    
    Private lineExchangeRateFieldSpecified As Boolean
    
    Private lineDeliveryDateField As Date
    
    Public Property lineExchangeRate() As Decimal
        Get
            Return Me.lineExchangeRateField
        End Get
        Set
            Me.lineExchangeRateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property lineExchangeRateSpecified() As Boolean
        Get
            Return Me.lineExchangeRateFieldSpecified
        End Get
        Set
            Me.lineExchangeRateFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' DataType "date" writes only the calendar date and drops any time part. There is no
    ''' Specified flag, so an unassigned value is still written as the Date default.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
    Public Property lineDeliveryDate() As Date
        Get
            Return Me.lineDeliveryDateField
        End Get
        Set
            Me.lineDeliveryDateField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Partial Public Class NewTransportMeanType
    
    ''' <summary>
    ''' The strings are omitted from the XML when Nothing.
    ''' </summary>
    Private brandField As String
    
    Private serialNumField As String
    
    Private engineNumField As String
    
    Private firstEntryIntoServiceField As Date
    
    Private firstEntryIntoServiceFieldSpecified As Boolean
    
    Private itemField As Object
    
    Public Property brand() As String
        Get
            Return Me.brandField
        End Get
        Set
            Me.brandField = value
        End Set
    End Property
    
    Public Property serialNum() As String
        Get
            Return Me.serialNumField
        End Get
        Set
            Me.serialNumField = value
        End Set
    End Property
    
    Public Property engineNum() As String
        Get
            Return Me.engineNumField
        End Get
        Set
            Me.engineNumField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This date is optional and is written only when firstEntryIntoServiceSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
    Public Property firstEntryIntoService() As Date
        Get
            Return Me.firstEntryIntoServiceField
        End Get
        Set
            Me.firstEntryIntoServiceField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property firstEntryIntoServiceSpecified() As Boolean
        Get
            Return Me.firstEntryIntoServiceFieldSpecified
        End Get
        Set
            Me.firstEntryIntoServiceFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' The three element types differ, so the runtime type of Item alone chooses aircraft,
    ''' vehicle or vessel, and no choice identifier is needed. An object of any other type makes
    ''' serialization throw. Nothing writes none of the three.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("aircraft", GetType(AircraftType)),  _
     System.Xml.Serialization.XmlElementAttribute("vehicle", GetType(VehicleType)),  _
     System.Xml.Serialization.XmlElementAttribute("vessel", GetType(VesselType))>  _
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Partial Public Class DieselOilPurchaseType
    
    Private purchaseLocationField As SimpleAddressType
    
    Private purchaseDateField As Date
    
    Private vehicleRegistrationNumberField As String
    
    Private dieselOilQuantityField As Decimal
    
    Private dieselOilQuantityFieldSpecified As Boolean
    
    Public Property purchaseLocation() As SimpleAddressType
        Get
            Return Me.purchaseLocationField
        End Get
        Set
            Me.purchaseLocationField = value
        End Set
    End Property
    
    ''' <summary>
    ''' No Specified flag exists for this date, so it is always written, even if never assigned.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
    Public Property purchaseDate() As Date
        Get
            Return Me.purchaseDateField
        End Get
        Set
            Me.purchaseDateField = value
        End Set
    End Property
    
    Public Property vehicleRegistrationNumber() As String
        Get
            Return Me.vehicleRegistrationNumberField
        End Get
        Set
            Me.vehicleRegistrationNumberField = value
        End Set
    End Property
    
    Public Property dieselOilQuantity() As Decimal
        Get
            Return Me.dieselOilQuantityField
        End Get
        Set
            Me.dieselOilQuantityField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Only dieselOilQuantity in this class is optional. Leave this False to omit the quantity.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dieselOilQuantitySpecified() As Boolean
        Get
            Return Me.dieselOilQuantityFieldSpecified
        End Get
        Set
            Me.dieselOilQuantityFieldSpecified = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Partial Public Class ProductFeeDataType
    
    ''' <summary>
    ''' None of the Decimals here has a Specified flag, so quantity, rate and amount are always
    ''' written, as 0 when never assigned. The class stores the amount as given and does not
    ''' derive it from quantity and rate.
    ''' </summary>
    Private productFeeCodeField As ProductCodeType
    
    Private productFeeQuantityField As Decimal
    
    Private productFeeMeasuringUnitField As ProductFeeMeasuringUnitType
    
    Private productFeeRateField As Decimal
    
    Private productFeeAmountField As Decimal
    
    Public Property productFeeCode() As ProductCodeType
        Get
            Return Me.productFeeCodeField
        End Get
        Set
            Me.productFeeCodeField = value
        End Set
    End Property
    
    Public Property productFeeQuantity() As Decimal
        Get
            Return Me.productFeeQuantityField
        End Get
        Set
            Me.productFeeQuantityField = value
        End Set
    End Property
    
    Public Property productFeeMeasuringUnit() As ProductFeeMeasuringUnitType
        Get
            Return Me.productFeeMeasuringUnitField
        End Get
        Set
            Me.productFeeMeasuringUnitField = value
        End Set
    End Property
    
    Public Property productFeeRate() As Decimal
        Get
            Return Me.productFeeRateField
        End Get
        Set
            Me.productFeeRateField = value
        End Set
    End Property
    
    Public Property productFeeAmount() As Decimal
        Get
            Return Me.productFeeAmountField
        End Get
        Set
            Me.productFeeAmountField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Partial Public Class ProductFeeSummaryType
    
    Private productFeeOperationField As ProductFeeOperationType
    
    Private productFeeDataField() As ProductFeeDataType
    
    Private productChargeSumField As Decimal
    
    ''' <summary>
    ''' Nothing omits the whole payment evidence element.
    ''' </summary>
    Private paymentEvidenceDocumentDataField As PaymentEvidenceDocumentDataType
    
    Public Property productFeeOperation() As ProductFeeOperationType
        Get
            Return Me.productFeeOperationField
        End Get
        Set
            Me.productFeeOperationField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlElement on an array writes each entry as its own productFeeData element with no
    ''' wrapper element, in array order. Nothing or an empty array writes no productFeeData at
    ''' all.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("productFeeData")>  _
    Public Property productFeeData() As ProductFeeDataType()
        Get
            Return Me.productFeeDataField
        End Get
        Set
            Me.productFeeDataField = value
        End Set
    End Property
    
    Public Property productChargeSum() As Decimal
        Get
            Return Me.productChargeSumField
        End Get
        Set
            Me.productChargeSumField = value
        End Set
    End Property
    
    Public Property paymentEvidenceDocumentData() As PaymentEvidenceDocumentDataType
        Get
            Return Me.paymentEvidenceDocumentDataField
        End Get
        Set
            Me.paymentEvidenceDocumentDataField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Partial Public Class PaymentEvidenceDocumentDataType
    
    Private evidenceDocumentNoField As String
    
    Private evidenceDocumentDateField As Date
    
    Private obligatedNameField As String
    
    ''' <summary>
    ''' Address and tax number are references, and each is omitted when Nothing.
    ''' </summary>
    Private obligatedAddressField As AddressType
    
    Private obligatedTaxNumberField As TaxNumberType
    
    Public Property evidenceDocumentNo() As String
        Get
            Return Me.evidenceDocumentNoField
        End Get
        Set
            Me.evidenceDocumentNoField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Always written, because this date has no Specified flag.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
    Public Property evidenceDocumentDate() As Date
        Get
            Return Me.evidenceDocumentDateField
        End Get
        Set
            Me.evidenceDocumentDateField = value
        End Set
    End Property
    
    Public Property obligatedName() As String
        Get
            Return Me.obligatedNameField
        End Get
        Set
            Me.obligatedNameField = value
        End Set
    End Property
    
    Public Property obligatedAddress() As AddressType
        Get
            Return Me.obligatedAddressField
        End Get
        Set
            Me.obligatedAddressField = value
        End Set
    End Property
    
    Public Property obligatedTaxNumber() As TaxNumberType
        Get
            Return Me.obligatedTaxNumberField
        End Get
        Set
            Me.obligatedTaxNumberField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Partial Public Class SummaryType
    
    Private itemsField() As Object
    
    Private summaryGrossDataField As SummaryGrossDataType
    
    ''' <summary>
    ''' Each entry must be a SummaryNormalType or a SummarySimplifiedType. Its runtime type
    ''' selects summaryNormal or summarySimplified, and entries are written as sibling elements
    ''' in array order. Any other type makes serialization throw.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("summaryNormal", GetType(SummaryNormalType)),  _
     System.Xml.Serialization.XmlElementAttribute("summarySimplified", GetType(SummarySimplifiedType))>  _
    Public Property Items() As Object()
        Get
            Return Me.itemsField
        End Get
        Set
            Me.itemsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Declared after Items, so it is written after all summary entries.
    ''' </summary>
    Public Property summaryGrossData() As SummaryGrossDataType
        Get
            Return Me.summaryGrossDataField
        End Get
        Set
            Me.summaryGrossDataField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Partial Public Class SummaryNormalType
    
    Private summaryByVatRateField() As SummaryByVatRateType
    
    ''' <summary>
    ''' The four totals are plain Decimals with no flags, so all are always written. The class
    ''' does not derive them from summaryByVatRate, and each is stored exactly as assigned.
    ''' </summary>
    Private invoiceNetAmountField As Decimal
    
    Private invoiceNetAmountHUFField As Decimal
    
    Private invoiceVatAmountField As Decimal
    
    Private invoiceVatAmountHUFField As Decimal
    
    ''' <summary>
    ''' Flattened like other XmlElement arrays, with one summaryByVatRate element per entry and
    ''' no wrapper. Nothing writes none.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("summaryByVatRate")>  _
    Public Property summaryByVatRate() As SummaryByVatRateType()
        Get
            Return Me.summaryByVatRateField
        End Get
        Set
            Me.summaryByVatRateField = value
        End Set
    End Property
    
    Public Property invoiceNetAmount() As Decimal
        Get
            Return Me.invoiceNetAmountField
        End Get
        Set
            Me.invoiceNetAmountField = value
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
    
    Public Property invoiceVatAmount() As Decimal
        Get
            Return Me.invoiceVatAmountField
        End Get
        Set
            Me.invoiceVatAmountField = value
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
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Partial Public Class SummaryByVatRateType
    
    ''' <summary>
    ''' Uses the same VatRateType, so the ItemElementName rule applies here too.
    ''' </summary>
    Private vatRateField As VatRateType
    
    Private vatRateNetDataField As VatRateNetDataType
    
    Private vatRateVatDataField As VatRateVatDataType
    
    Private vatRateGrossDataField As VatRateGrossDataType
    
    Public Property vatRate() As VatRateType
        Get
            Return Me.vatRateField
        End Get
        Set
            Me.vatRateField = value
        End Set
    End Property
    
    Public Property vatRateNetData() As VatRateNetDataType
        Get
            Return Me.vatRateNetDataField
        End Get
        Set
            Me.vatRateNetDataField = value
        End Set
    End Property
    
    Public Property vatRateVatData() As VatRateVatDataType
        Get
            Return Me.vatRateVatDataField
        End Get
        Set
            Me.vatRateVatDataField = value
        End Set
    End Property
    
    Public Property vatRateGrossData() As VatRateGrossDataType
        Get
            Return Me.vatRateGrossDataField
        End Get
        Set
            Me.vatRateGrossDataField = value
        End Set
    End Property
End Class
