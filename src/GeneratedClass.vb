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
    
    ''' <summary>
    ''' Backing store for discountValueSpecified. Serializable makes field-based runtime
    ''' serialization carry this flag along with the Decimal, so a copy made that way keeps the
    ''' choice between writing and omitting the value.
    ''' </summary>
    Private discountValueFieldSpecified As Boolean
    
    ''' <summary>
    ''' No code links this field to discountValueField. Assigning a rate of 10 fills no
    ''' discountValue from any price, and assigning both leaves both exactly as given.
    ''' </summary>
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
    
    ''' <summary>
    ''' On reading, an absent discountValue element leaves this at 0 and discountValueSpecified
    ''' False. A reader has to test the flag to tell a missing value from a zero that was written.
    ''' </summary>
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
    
    ''' <summary>
    ''' Declared after discountValue, so when both flags are True the output holds discountValue
    ''' first and then discountRate. Swapping the two property declarations would swap the two
    ''' elements.
    ''' </summary>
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
    
    ''' <summary>
    ''' Holds a VatRateType whose own Item and ItemElementName must agree. A lineVatRate object
    ''' whose Item is Nothing still writes an empty lineVatRate element, because only a Nothing
    ''' wrapper is dropped.
    ''' </summary>
    Private lineVatRateField As VatRateType
    
    ''' <summary>
    ''' When this object exists, both of its Decimals are written, since LineVatDataType has no
    ''' Specified flags. It sits between the rate and the gross data in the output.
    ''' </summary>
    Private lineVatDataField As LineVatDataType
    
    ''' <summary>
    ''' Nothing in this class computes gross from net and VAT. With a lineNetAmount of 100 and a
    ''' lineVatAmount of 27, the gross element shows 127 only if a caller stores 127 here.
    ''' </summary>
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
    
    ''' <summary>
    ''' Starts at marginSchemeIndicator, the 0 member of ItemChoiceType2, because an enum field
    ''' defaults to 0. Assigning Item = 27D without touching this pairs a Decimal with an element
    ''' declared as MarginSchemeType, so writing fails until it is set to vatPercentage or
    ''' vatContent.
    ''' </summary>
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
            ' Assigning Item leaves ItemElementName as it was. Replacing a Boolean noVatCharge
            ' with a Decimal percentage therefore needs a matching change of ItemElementName
            ' before the next serialization.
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
            ' After reading, this is the only record of which element was present. A vatContent
            ' element and a vatPercentage element both come back as a Decimal in Item, so code
            ' that branches on TypeOf Item cannot tell them apart.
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
    
    ''' <summary>
    ''' With this flag False, an assigned rate such as 2.5 is not written, and reading that output
    ''' back gives 0 with the flag still False.
    ''' </summary>
    Private lineExchangeRateFieldSpecified As Boolean
    
    ''' <summary>
    ''' When never assigned, this holds DateTime.MinValue. The "date" DataType writes that default
    ''' as a calendar date like any other.
    ''' </summary>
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
    
    ''' <summary>
    ''' serialNum and engineNum are plain text, and nothing here checks their length or format. An
    ''' empty String writes an empty element, while Nothing writes no element.
    ''' </summary>
    Private serialNumField As String
    
    Private engineNumField As String
    
    Private firstEntryIntoServiceField As Date
    
    ''' <summary>
    ''' Backing flag for firstEntryIntoService. It defaults to False, so a new instance omits the
    ''' date even after a date has been assigned.
    ''' </summary>
    Private firstEntryIntoServiceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Declared As Object so one field can hold an AircraftType, VehicleType or VesselType. Option
    ''' Strict Off lets callers reach its members late-bound, which fails at run time when the held
    ''' object lacks the member or is Nothing. Item is declared last, so its element follows
    ''' firstEntryIntoService.
    ''' </summary>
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
    
    ''' <summary>
    ''' Typed as SimpleAddressType directly rather than as the AddressType wrapper. Its countryCode,
    ''' region and other children therefore sit straight under purchaseLocation, with no
    ''' simpleAddress or detailedAddress level, and a DetailedAddressType cannot be stored here.
    ''' </summary>
    Private purchaseLocationField As SimpleAddressType
    
    Private purchaseDateField As Date
    
    ''' <summary>
    ''' The registration text is stored as given, and Nothing omits its element. The purchaseDate
    ''' element before it is written in every case.
    ''' </summary>
    Private vehicleRegistrationNumberField As String
    
    ''' <summary>
    ''' Reading a document that has no quantity element leaves this at 0 with
    ''' dieselOilQuantitySpecified False. A written quantity of 0 comes back with the flag True, and
    ''' only the flag separates the two cases.
    ''' </summary>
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
    
    ''' <summary>
    ''' An enum with no Specified flag is always written. Until KG is assigned, a new instance holds
    ''' DARAB, the 0 member, and writes it.
    ''' </summary>
    Private productFeeMeasuringUnitField As ProductFeeMeasuringUnitType
    
    Private productFeeRateField As Decimal
    
    Private productFeeAmountField As Decimal
    
    ''' <summary>
    ''' Nothing omits productFeeCode. A ProductCodeType that is present makes its own choice between
    ''' productCodeValue and productCodeOwnValue through its ItemElementName.
    ''' </summary>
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
    
    ''' <summary>
    ''' With no Specified flag, productFeeOperation is always written. A new instance writes REFUND,
    ''' the enum's first member, until DEPOSIT is assigned.
    ''' </summary>
    Private productFeeOperationField As ProductFeeOperationType
    
    ''' <summary>
    ''' The setter stores the array reference it is given. Changing an entry of that array after
    ''' assignment changes what the next serialization writes.
    ''' </summary>
    Private productFeeDataField() As ProductFeeDataType
    
    ''' <summary>
    ''' productChargeSum is not computed from productFeeData. With two entries whose amounts are 40
    ''' and 60, this stays 0 unless a caller assigns 100.
    ''' </summary>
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
    
    ''' <summary>
    ''' evidenceDocumentNo and obligatedName are Strings, so Nothing drops each of them. The
    ''' evidenceDocumentDate between them is a Date and cannot be dropped this way.
    ''' </summary>
    Private evidenceDocumentNoField As String
    
    Private evidenceDocumentDateField As Date
    
    Private obligatedNameField As String
    
    ''' <summary>
    ''' Address and tax number are references, and each is omitted when Nothing.
    ''' </summary>
    Private obligatedAddressField As AddressType
    
    ''' <summary>
    ''' Declared as plain TaxNumberType, so it writes taxpayerId, vatCode and countyCode in that
    ''' order. The XmlInclude on TaxNumberType lets a CustomerTaxNumberType be stored here as well;
    ''' it is then written with an xsi:type attribute.
    ''' </summary>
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
    
    ''' <summary>
    ''' An array such as [normal, simplified, normal] writes three sibling elements in that order,
    ''' because the serializer does not group entries by kind. On reading, each element becomes an
    ''' instance of the type bound to its name.
    ''' </summary>
    Private itemsField() As Object
    
    ''' <summary>
    ''' Nothing omits summaryGrossData. A reader then finds Nothing here rather than zero totals.
    ''' </summary>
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
    
    ''' <summary>
    ''' Entries are grouped by rate only by whoever fills the array. Two entries with the same
    ''' vatPercentage are both written, and nothing here merges them.
    ''' </summary>
    Private summaryByVatRateField() As SummaryByVatRateType
    
    ''' <summary>
    ''' The four totals are plain Decimals with no flags, so all are always written. The class
    ''' does not derive them from summaryByVatRate, and each is stored exactly as assigned.
    ''' </summary>
    Private invoiceNetAmountField As Decimal
    
    ''' <summary>
    ''' Each total has a HUF counterpart that is stored on its own. Setting invoiceNetAmount to 200
    ''' leaves invoiceNetAmountHUF at 0 until it is assigned, because no rate is applied here.
    ''' </summary>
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
    
    ''' <summary>
    ''' The net, VAT and gross parts are separate objects, and each is omitted when Nothing. None is
    ''' derived from another, so 100 net and 27 VAT yield no gross of 127 unless one is assigned.
    ''' </summary>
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/base")>  _
Public Enum InvoiceCategoryType
    
    '''<remarks/>
    NORMAL
    
    '''<remarks/>
    SIMPLIFIED
    
    '''<remarks/>
    AGGREGATE
End Enum
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/base")>  _
Public Enum PaymentMethodType
    
    '''<remarks/>
    TRANSFER
    
    '''<remarks/>
    CASH
    
    '''<remarks/>
    CARD
    
    '''<remarks/>
    VOUCHER
    
    '''<remarks/>
    OTHER
End Enum
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/base")>  _
Public Enum InvoiceAppearanceType
    
    '''<remarks/>
    PAPER
    
    '''<remarks/>
    ELECTRONIC
    
    '''<remarks/>
    EDI
    
    '''<remarks/>
    UNKNOWN
End Enum
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Partial Public Class BatchInvoiceType
    
    ''' <summary>
    ''' An Integer with no Specified flag, so batchIndex is always written, as 0 on a new instance.
    ''' Nothing here keeps the indexes unique or ordered across the entries of
    ''' InvoiceMainType.Items.
    ''' </summary>
    Private batchIndexField As Integer
    
    ''' <summary>
    ''' Nothing omits the invoice element and leaves only batchIndex inside batchInvoice, and a
    ''' reader then gets Nothing here. Reading text outside the Integer range for batchIndex makes
    ''' deserialization fail.
    ''' </summary>
    Private invoiceField As InvoiceType
    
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
    Public Property invoice() As InvoiceType
        Get
            Return Me.invoiceField
        End Get
        Set
            Me.invoiceField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Partial Public Class InvoiceType
    
    ''' <summary>
    ''' Declaration order fixes the element order: invoiceReference, invoiceHead, invoiceLines,
    ''' every productFeeSummary entry, then invoiceSummary. Setting one single-object part to
    ''' Nothing drops just that element.
    ''' </summary>
    Private invoiceReferenceField As InvoiceReferenceType
    
    Private invoiceHeadField As InvoiceHeadType
    
    Private invoiceLinesField As LinesType
    
    ''' <summary>
    ''' A flattened array, so each ProductFeeSummaryType becomes its own productFeeSummary element
    ''' between invoiceLines and invoiceSummary, with no wrapper. A Nothing array writes no
    ''' productFeeSummary element.
    ''' </summary>
    Private productFeeSummaryField() As ProductFeeSummaryType
    
    ''' <summary>
    ''' The lines held in invoiceLines are not summed into this object by any code here. Every total
    ''' inside SummaryType is whatever the caller stored.
    ''' </summary>
    Private invoiceSummaryField As SummaryType
    
    '''<remarks/>
    Public Property invoiceReference() As InvoiceReferenceType
        Get
            Return Me.invoiceReferenceField
        End Get
        Set
            Me.invoiceReferenceField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property invoiceHead() As InvoiceHeadType
        Get
            Return Me.invoiceHeadField
        End Get
        Set
            Me.invoiceHeadField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property invoiceLines() As LinesType
        Get
            Return Me.invoiceLinesField
        End Get
        Set
            Me.invoiceLinesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("productFeeSummary")>  _
    Public Property productFeeSummary() As ProductFeeSummaryType()
        Get
            Return Me.productFeeSummaryField
        End Get
        Set
            Me.productFeeSummaryField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property invoiceSummary() As SummaryType
        Get
            Return Me.invoiceSummaryField
        End Get
        Set
            Me.invoiceSummaryField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Partial Public Class InvoiceReferenceType
    
    ''' <summary>
    ''' Nothing omits originalInvoiceNumber. The Boolean and Integer after it have no flags, so even
    ''' a new reference writes modifyWithoutMaster false and modificationIndex 0.
    ''' </summary>
    Private originalInvoiceNumberField As String
    
    Private modifyWithoutMasterField As Boolean
    
    ''' <summary>
    ''' A plain Integer, written without a Specified flag. On reading, text outside the Integer
    ''' range makes deserialization fail rather than wrap around.
    ''' </summary>
    Private modificationIndexField As Integer
    
    '''<remarks/>
    Public Property originalInvoiceNumber() As String
        Get
            Return Me.originalInvoiceNumberField
        End Get
        Set
            Me.originalInvoiceNumberField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property modifyWithoutMaster() As Boolean
        Get
            Return Me.modifyWithoutMasterField
        End Get
        Set
            Me.modifyWithoutMasterField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property modificationIndex() As Integer
        Get
            Return Me.modificationIndexField
        End Get
        Set
            Me.modificationIndexField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Partial Public Class InvoiceHeadType
    
    ''' <summary>
    ''' The four parts are written in declaration order: supplier, customer, fiscal representative,
    ''' detail. Each is a reference omitted when Nothing, so a head holding only supplierInfo and
    ''' invoiceDetail skips the two middle elements.
    ''' </summary>
    Private supplierInfoField As SupplierInfoType
    
    Private customerInfoField As CustomerInfoType
    
    ''' <summary>
    ''' The element is named fiscalRepresentativeInfo after the property, not after the type
    ''' FiscalRepresentativeType, because no XmlElement name is given. Renaming the property renames
    ''' the element.
    ''' </summary>
    Private fiscalRepresentativeInfoField As FiscalRepresentativeType
    
    Private invoiceDetailField As InvoiceDetailType
    
    '''<remarks/>
    Public Property supplierInfo() As SupplierInfoType
        Get
            Return Me.supplierInfoField
        End Get
        Set
            Me.supplierInfoField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property customerInfo() As CustomerInfoType
        Get
            Return Me.customerInfoField
        End Get
        Set
            Me.customerInfoField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property fiscalRepresentativeInfo() As FiscalRepresentativeType
        Get
            Return Me.fiscalRepresentativeInfoField
        End Get
        Set
            Me.fiscalRepresentativeInfoField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property invoiceDetail() As InvoiceDetailType
        Get
            Return Me.invoiceDetailField
        End Get
        Set
            Me.invoiceDetailField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Partial Public Class SupplierInfoType
    
    ''' <summary>
    ''' Both tax numbers use TaxNumberType, whose XmlType gives the base namespace. Their three
    ''' child elements are therefore qualified differently from supplierName and the other
    ''' data-namespace members of this class.
    ''' </summary>
    Private supplierTaxNumberField As TaxNumberType
    
    ''' <summary>
    ''' Optional like supplierTaxNumber: Nothing omits it. It is declared second, so it is written
    ''' before communityVatNumber.
    ''' </summary>
    Private groupMemberTaxNumberField As TaxNumberType
    
    Private communityVatNumberField As String
    
    Private supplierNameField As String
    
    Private supplierAddressField As AddressType
    
    Private supplierBankAccountNumberField As String
    
    ''' <summary>
    ''' The only optional value-typed member of this class. Setting individualExemption to True
    ''' without individualExemptionSpecified writes nothing, and reading a document without the
    ''' element leaves both False.
    ''' </summary>
    Private individualExemptionField As Boolean
    
    Private individualExemptionFieldSpecified As Boolean
    
    ''' <summary>
    ''' Declared last, so exciseLicenceNum is written after individualExemption whenever that
    ''' element is present. Nothing omits it.
    ''' </summary>
    Private exciseLicenceNumField As String
    
    '''<remarks/>
    Public Property supplierTaxNumber() As TaxNumberType
        Get
            Return Me.supplierTaxNumberField
        End Get
        Set
            Me.supplierTaxNumberField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property groupMemberTaxNumber() As TaxNumberType
        Get
            Return Me.groupMemberTaxNumberField
        End Get
        Set
            Me.groupMemberTaxNumberField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property communityVatNumber() As String
        Get
            Return Me.communityVatNumberField
        End Get
        Set
            Me.communityVatNumberField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property supplierName() As String
        Get
            Return Me.supplierNameField
        End Get
        Set
            Me.supplierNameField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property supplierAddress() As AddressType
        Get
            Return Me.supplierAddressField
        End Get
        Set
            Me.supplierAddressField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property supplierBankAccountNumber() As String
        Get
            Return Me.supplierBankAccountNumberField
        End Get
        Set
            Me.supplierBankAccountNumberField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property individualExemption() As Boolean
        Get
            Return Me.individualExemptionField
        End Get
        Set
            Me.individualExemptionField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property individualExemptionSpecified() As Boolean
        Get
            Return Me.individualExemptionFieldSpecified
        End Get
        Set
            Me.individualExemptionFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property exciseLicenceNum() As String
        Get
            Return Me.exciseLicenceNumField
        End Get
        Set
            Me.exciseLicenceNumField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.Xml.Serialization.XmlIncludeAttribute(GetType(CustomerTaxNumberType)),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/base")>  _
Partial Public Class TaxNumberType
    
    ''' <summary>
    ''' XmlInclude on this class names CustomerTaxNumberType, so any member declared as
    ''' TaxNumberType can hold that subclass. The serializer then adds an xsi:type attribute, and a
    ''' reader rebuilds the subclass rather than the base class.
    ''' </summary>
    Private taxpayerIdField As String
    
    ''' <summary>
    ''' vatCode and countyCode are plain Strings, and Nothing omits each of them. A number with only
    ''' taxpayerId set writes a single child element.
    ''' </summary>
    Private vatCodeField As String
    
    Private countyCodeField As String
    
    '''<remarks/>
    Public Property taxpayerId() As String
        Get
            Return Me.taxpayerIdField
        End Get
        Set
            Me.taxpayerIdField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property vatCode() As String
        Get
            Return Me.vatCodeField
        End Get
        Set
            Me.vatCodeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property countyCode() As String
        Get
            Return Me.countyCodeField
        End Get
        Set
            Me.countyCodeField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Partial Public Class CustomerTaxNumberType
    Inherits TaxNumberType
    
    ''' <summary>
    ''' Written after the three inherited elements, because base members come first. This field is
    ''' separate from SupplierInfoType.groupMemberTaxNumber. On a customer number the group member
    ''' number nests inside the tax number itself, and through the XmlInclude it can hold another
    ''' CustomerTaxNumberType.
    ''' </summary>
    Private groupMemberTaxNumberField As TaxNumberType
    
    '''<remarks/>
    Public Property groupMemberTaxNumber() As TaxNumberType
        Get
            Return Me.groupMemberTaxNumberField
        End Get
        Set
            Me.groupMemberTaxNumberField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/base")>  _
Partial Public Class AddressType
    
    ''' <summary>
    ''' The two allowed types differ, so the runtime type alone picks detailedAddress or
    ''' simpleAddress, and no ItemElementName is needed. An AddressType whose Item is Nothing writes
    ''' an empty address element, and any other type makes serialization throw.
    ''' </summary>
    Private itemField As Object
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("detailedAddress", GetType(DetailedAddressType)),  _
     System.Xml.Serialization.XmlElementAttribute("simpleAddress", GetType(SimpleAddressType))>  _
    Public Property Item() As Object
        Get
            ' Returns Object. Callers test TypeOf Item against DetailedAddressType or
            ' SimpleAddressType before reading fields, because both declare countryCode, region,
            ' postalCode and city on unrelated classes with no shared base.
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/base")>  _
Partial Public Class DetailedAddressType
    
    ''' <summary>
    ''' Twelve Strings are written in declaration order, from countryCode through lotNumber. Each
    ''' Nothing is omitted and each empty String writes an empty element. DebuggerStepThrough on the
    ''' class makes the debugger step over these accessors.
    ''' </summary>
    Private countryCodeField As String
    
    Private regionField As String
    
    Private postalCodeField As String
    
    Private cityField As String
    
    Private streetNameField As String
    
    Private publicPlaceCategoryField As String
    
    ''' <summary>
    ''' The street number is text, so values with letters or slashes are kept exactly as given, and
    ''' nothing here parses them.
    ''' </summary>
    Private numberField As String
    
    Private buildingField As String
    
    Private staircaseField As String
    
    Private floorField As String
    
    Private doorField As String
    
    Private lotNumberField As String
    
    '''<remarks/>
    Public Property countryCode() As String
        Get
            Return Me.countryCodeField
        End Get
        Set
            Me.countryCodeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property region() As String
        Get
            Return Me.regionField
        End Get
        Set
            Me.regionField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property postalCode() As String
        Get
            Return Me.postalCodeField
        End Get
        Set
            Me.postalCodeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property city() As String
        Get
            Return Me.cityField
        End Get
        Set
            Me.cityField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property streetName() As String
        Get
            Return Me.streetNameField
        End Get
        Set
            Me.streetNameField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property publicPlaceCategory() As String
        Get
            Return Me.publicPlaceCategoryField
        End Get
        Set
            Me.publicPlaceCategoryField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property number() As String
        Get
            ' No XmlElement name is given, so the element name follows the property name exactly,
            ' case included. Renaming number would rename the XML element too.
            Return Me.numberField
        End Get
        Set
            Me.numberField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property building() As String
        Get
            Return Me.buildingField
        End Get
        Set
            Me.buildingField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property staircase() As String
        Get
            Return Me.staircaseField
        End Get
        Set
            Me.staircaseField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property floor() As String
        Get
            Return Me.floorField
        End Get
        Set
            Me.floorField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property door() As String
        Get
            Return Me.doorField
        End Get
        Set
            Me.doorField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property lotNumber() As String
        Get
            Return Me.lotNumberField
        End Get
        Set
            Me.lotNumberField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/base")>  _
Partial Public Class SimpleAddressType
    
    ''' <summary>
    ''' Shares its first four members with DetailedAddressType but has no common base. Code that
    ''' copies one into the other has to map countryCode, region, postalCode and city by hand.
    ''' </summary>
    Private countryCodeField As String
    
    Private regionField As String
    
    Private postalCodeField As String
    
    Private cityField As String
    
    ''' <summary>
    ''' Free text holding everything the four structured members do not. Nothing omits it, and it is
    ''' written last.
    ''' </summary>
    Private additionalAddressDetailField As String
    
    '''<remarks/>
    Public Property countryCode() As String
        Get
            Return Me.countryCodeField
        End Get
        Set
            Me.countryCodeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property region() As String
        Get
            Return Me.regionField
        End Get
        Set
            Me.regionField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property postalCode() As String
        Get
            Return Me.postalCodeField
        End Get
        Set
            Me.postalCodeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property city() As String
        Get
            Return Me.cityField
        End Get
        Set
            Me.cityField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property additionalAddressDetail() As String
        Get
            Return Me.additionalAddressDetailField
        End Get
        Set
            Me.additionalAddressDetailField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Partial Public Class CustomerInfoType
    
    ''' <summary>
    ''' An enum with no Specified flag, so customerVatStatus is always written. A new instance
    ''' writes DOMESTIC, the first member, even if the caller never set it.
    ''' </summary>
    Private customerVatStatusField As CustomerVatStatusType
    
    ''' <summary>
    ''' Nothing omits customerVatData. The class does not tie its presence to customerVatStatus, so
    ''' a PRIVATE_PERSON status with tax data, or DOMESTIC without it, is written as given.
    ''' </summary>
    Private customerVatDataField As CustomerVatDataType
    
    Private customerNameField As String
    
    ''' <summary>
    ''' The same AddressType wrapper as the supplier's, so this element holds one detailedAddress or
    ''' simpleAddress child, chosen by the runtime type of its Item.
    ''' </summary>
    Private customerAddressField As AddressType
    
    Private customerBankAccountNumberField As String
    
    '''<remarks/>
    Public Property customerVatStatus() As CustomerVatStatusType
        Get
            Return Me.customerVatStatusField
        End Get
        Set
            Me.customerVatStatusField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property customerVatData() As CustomerVatDataType
        Get
            Return Me.customerVatDataField
        End Get
        Set
            Me.customerVatDataField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property customerName() As String
        Get
            Return Me.customerNameField
        End Get
        Set
            Me.customerNameField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property customerAddress() As AddressType
        Get
            Return Me.customerAddressField
        End Get
        Set
            Me.customerAddressField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property customerBankAccountNumber() As String
        Get
            Return Me.customerBankAccountNumberField
        End Get
        Set
            Me.customerBankAccountNumberField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Public Enum CustomerVatStatusType
    
    '''<remarks/>
    DOMESTIC
    
    '''<remarks/>
    OTHER
    
    '''<remarks/>
    PRIVATE_PERSON
End Enum
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Partial Public Class CustomerVatDataType
    
    ''' <summary>
    ''' communityVatNumber and thirdStateTaxId are both String, so the type of the value cannot pick
    ''' between them, while customerTaxNumber is a CustomerTaxNumberType. ItemElementName names the
    ''' element in all three cases.
    ''' </summary>
    Private itemField As Object
    
    ''' <summary>
    ''' Defaults to communityVatNumber, the 0 member of ItemChoiceType. A String put in Item with
    ''' this left alone writes a communityVatNumber element. A CustomerTaxNumberType put there with
    ''' this left alone makes serialization throw, because that element is declared as String.
    ''' </summary>
    Private itemElementNameField As ItemChoiceType
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("communityVatNumber", GetType(String)),  _
     System.Xml.Serialization.XmlElementAttribute("customerTaxNumber", GetType(CustomerTaxNumberType)),  _
     System.Xml.Serialization.XmlElementAttribute("thirdStateTaxId", GetType(String)),  _
     System.Xml.Serialization.XmlChoiceIdentifierAttribute("ItemElementName")>  _
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ItemElementName() As ItemChoiceType
        Get
            ' After reading, this tells which of the two String elements was present. Item holds
            ' the same String type for both, so it cannot answer on its own.
            Return Me.itemElementNameField
        End Get
        Set
            Me.itemElementNameField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/data", IncludeInSchema:=false)>  _
Public Enum ItemChoiceType
    
    '''<remarks/>
    communityVatNumber
    
    '''<remarks/>
    customerTaxNumber
    
    '''<remarks/>
    thirdStateTaxId
End Enum
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Partial Public Class FiscalRepresentativeType
    
    ''' <summary>
    ''' All four members are references, and Nothing drops each of them. An instance with only
    ''' fiscalRepresentativeName set writes just that child inside fiscalRepresentativeInfo.
    ''' </summary>
    Private fiscalRepresentativeTaxNumberField As TaxNumberType
    
    Private fiscalRepresentativeNameField As String
    
    ''' <summary>
    ''' Goes through AddressType like the supplier and customer addresses, so the representative's
    ''' address takes one of the two address forms.
    ''' </summary>
    Private fiscalRepresentativeAddressField As AddressType
    
    Private fiscalRepresentativeBankAccountNumberField As String
    
    '''<remarks/>
    Public Property fiscalRepresentativeTaxNumber() As TaxNumberType
        Get
            Return Me.fiscalRepresentativeTaxNumberField
        End Get
        Set
            Me.fiscalRepresentativeTaxNumberField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property fiscalRepresentativeName() As String
        Get
            Return Me.fiscalRepresentativeNameField
        End Get
        Set
            Me.fiscalRepresentativeNameField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property fiscalRepresentativeAddress() As AddressType
        Get
            Return Me.fiscalRepresentativeAddressField
        End Get
        Set
            Me.fiscalRepresentativeAddressField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property fiscalRepresentativeBankAccountNumber() As String
        Get
            Return Me.fiscalRepresentativeBankAccountNumberField
        End Get
        Set
            Me.fiscalRepresentativeBankAccountNumberField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Partial Public Class InvoiceDetailType
    
    ''' <summary>
    ''' An enum with no flag, so invoiceCategory is always written, and a new instance writes
    ''' NORMAL, the 0 member. No code here switches other parts on this value, so a SIMPLIFIED
    ''' category with lineAmountsNormal lines is written as given.
    ''' </summary>
    Private invoiceCategoryField As InvoiceCategoryType
    
    ''' <summary>
    ''' This delivery date has no flag, so it is written even when never assigned, as
    ''' DateTime.MinValue reduced to its calendar date.
    ''' </summary>
    Private invoiceDeliveryDateField As Date
    
    ''' <summary>
    ''' The period start and end carry separate flags, so either can be written alone. Nothing here
    ''' checks that the start comes before the end or that either relates to invoiceDeliveryDate.
    ''' </summary>
    Private invoiceDeliveryPeriodStartField As Date
    
    Private invoiceDeliveryPeriodStartFieldSpecified As Boolean
    
    Private invoiceDeliveryPeriodEndField As Date
    
    Private invoiceDeliveryPeriodEndFieldSpecified As Boolean
    
    ''' <summary>
    ''' Optional through its own flag and independent of the two period flags. Setting
    ''' invoiceAccountingDeliveryDateSpecified alone writes DateTime.MinValue's date.
    ''' </summary>
    Private invoiceAccountingDeliveryDateField As Date
    
    Private invoiceAccountingDeliveryDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' periodicalSettlement, smallBusinessIndicator, utilitySettlementIndicator,
    ''' selfBillingIndicator and cashAccountingIndicator each follow the flag rule. A True value
    ''' whose flag is False is dropped and reads back as False.
    ''' </summary>
    Private periodicalSettlementField As Boolean
    
    Private periodicalSettlementFieldSpecified As Boolean
    
    Private smallBusinessIndicatorField As Boolean
    
    Private smallBusinessIndicatorFieldSpecified As Boolean
    
    ''' <summary>
    ''' currencyCode is text with no check here, and Nothing omits it. The exchangeRate declared
    ''' next has no such option.
    ''' </summary>
    Private currencyCodeField As String
    
    ''' <summary>
    ''' Unlike lineExchangeRate on aggregate lines, this has no Specified flag, so exchangeRate is
    ''' always written, as 0 when never set. No amount in the class is converted with it, and each
    ''' HUF amount elsewhere is stored on its own.
    ''' </summary>
    Private exchangeRateField As Decimal
    
    Private utilitySettlementIndicatorField As Boolean
    
    Private utilitySettlementIndicatorFieldSpecified As Boolean
    
    Private selfBillingIndicatorField As Boolean
    
    Private selfBillingIndicatorFieldSpecified As Boolean
    
    ''' <summary>
    ''' Leaving paymentMethodSpecified False omits the element, even though the field still holds
    ''' TRANSFER, the 0 member. Setting the flag without choosing a method writes TRANSFER.
    ''' </summary>
    Private paymentMethodField As PaymentMethodType
    
    Private paymentMethodFieldSpecified As Boolean
    
    ''' <summary>
    ''' Optional date, written only with paymentDateSpecified True, and then as its calendar date
    ''' with any time part dropped.
    ''' </summary>
    Private paymentDateField As Date
    
    Private paymentDateFieldSpecified As Boolean
    
    Private cashAccountingIndicatorField As Boolean
    
    Private cashAccountingIndicatorFieldSpecified As Boolean
    
    ''' <summary>
    ''' No flag, so invoiceAppearance is always written. A new instance writes PAPER, the 0 member,
    ''' until another value is assigned.
    ''' </summary>
    Private invoiceAppearanceField As InvoiceAppearanceType
    
    ''' <summary>
    ''' The same type as conventionalLineInfo on each line, so its String arrays are written with
    ''' wrapper elements. Nothing omits the whole block.
    ''' </summary>
    Private conventionalInvoiceInfoField As ConventionalInvoiceInfoType
    
    ''' <summary>
    ''' Flattened, so each entry becomes an additionalInvoiceData element directly after
    ''' conventionalInvoiceInfo, in array order. This is the last element of invoiceDetail.
    ''' </summary>
    Private additionalInvoiceDataField() As AdditionalDataType
    
    '''<remarks/>
    Public Property invoiceCategory() As InvoiceCategoryType
        Get
            Return Me.invoiceCategoryField
        End Get
        Set
            Me.invoiceCategoryField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
    Public Property invoiceDeliveryDate() As Date
        Get
            Return Me.invoiceDeliveryDateField
        End Get
        Set
            Me.invoiceDeliveryDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
    Public Property invoiceDeliveryPeriodStart() As Date
        Get
            Return Me.invoiceDeliveryPeriodStartField
        End Get
        Set
            Me.invoiceDeliveryPeriodStartField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property invoiceDeliveryPeriodStartSpecified() As Boolean
        Get
            Return Me.invoiceDeliveryPeriodStartFieldSpecified
        End Get
        Set
            Me.invoiceDeliveryPeriodStartFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
    Public Property invoiceDeliveryPeriodEnd() As Date
        Get
            Return Me.invoiceDeliveryPeriodEndField
        End Get
        Set
            Me.invoiceDeliveryPeriodEndField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property invoiceDeliveryPeriodEndSpecified() As Boolean
        Get
            Return Me.invoiceDeliveryPeriodEndFieldSpecified
        End Get
        Set
            Me.invoiceDeliveryPeriodEndFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
    Public Property invoiceAccountingDeliveryDate() As Date
        Get
            Return Me.invoiceAccountingDeliveryDateField
        End Get
        Set
            Me.invoiceAccountingDeliveryDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property invoiceAccountingDeliveryDateSpecified() As Boolean
        Get
            Return Me.invoiceAccountingDeliveryDateFieldSpecified
        End Get
        Set
            Me.invoiceAccountingDeliveryDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property periodicalSettlement() As Boolean
        Get
            Return Me.periodicalSettlementField
        End Get
        Set
            Me.periodicalSettlementField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property periodicalSettlementSpecified() As Boolean
        Get
            Return Me.periodicalSettlementFieldSpecified
        End Get
        Set
            Me.periodicalSettlementFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property smallBusinessIndicator() As Boolean
        Get
            Return Me.smallBusinessIndicatorField
        End Get
        Set
            Me.smallBusinessIndicatorField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property smallBusinessIndicatorSpecified() As Boolean
        Get
            Return Me.smallBusinessIndicatorFieldSpecified
        End Get
        Set
            Me.smallBusinessIndicatorFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property currencyCode() As String
        Get
            Return Me.currencyCodeField
        End Get
        Set
            Me.currencyCodeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property exchangeRate() As Decimal
        Get
            Return Me.exchangeRateField
        End Get
        Set
            Me.exchangeRateField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property utilitySettlementIndicator() As Boolean
        Get
            Return Me.utilitySettlementIndicatorField
        End Get
        Set
            Me.utilitySettlementIndicatorField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property utilitySettlementIndicatorSpecified() As Boolean
        Get
            Return Me.utilitySettlementIndicatorFieldSpecified
        End Get
        Set
            Me.utilitySettlementIndicatorFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property selfBillingIndicator() As Boolean
        Get
            Return Me.selfBillingIndicatorField
        End Get
        Set
            Me.selfBillingIndicatorField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property selfBillingIndicatorSpecified() As Boolean
        Get
            Return Me.selfBillingIndicatorFieldSpecified
        End Get
        Set
            Me.selfBillingIndicatorFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property paymentMethod() As PaymentMethodType
        Get
            Return Me.paymentMethodField
        End Get
        Set
            Me.paymentMethodField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property paymentMethodSpecified() As Boolean
        Get
            Return Me.paymentMethodFieldSpecified
        End Get
        Set
            Me.paymentMethodFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
    Public Property paymentDate() As Date
        Get
            Return Me.paymentDateField
        End Get
        Set
            Me.paymentDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property paymentDateSpecified() As Boolean
        Get
            Return Me.paymentDateFieldSpecified
        End Get
        Set
            Me.paymentDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property cashAccountingIndicator() As Boolean
        Get
            Return Me.cashAccountingIndicatorField
        End Get
        Set
            Me.cashAccountingIndicatorField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property cashAccountingIndicatorSpecified() As Boolean
        Get
            Return Me.cashAccountingIndicatorFieldSpecified
        End Get
        Set
            Me.cashAccountingIndicatorFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property invoiceAppearance() As InvoiceAppearanceType
        Get
            Return Me.invoiceAppearanceField
        End Get
        Set
            Me.invoiceAppearanceField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property conventionalInvoiceInfo() As ConventionalInvoiceInfoType
        Get
            Return Me.conventionalInvoiceInfoField
        End Get
        Set
            Me.conventionalInvoiceInfoField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("additionalInvoiceData")>  _
    Public Property additionalInvoiceData() As AdditionalDataType()
        Get
            Return Me.additionalInvoiceDataField
        End Get
        Set
            Me.additionalInvoiceDataField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Partial Public Class ConventionalInvoiceInfoType
    
    ''' <summary>
    ''' Each of the fifteen String arrays is written as a wrapper named after its property, with one
    ''' child per entry named by its XmlArrayItem. An orderNumbers array with two entries writes one
    ''' orderNumbers element containing two orderNumber elements. A Nothing array writes no wrapper,
    ''' and an empty array writes an empty one.
    ''' </summary>
    Private orderNumbersField() As String
    
    ''' <summary>
    ''' IsNullable False on every XmlArrayItem in this class means no entry is ever written as a nil
    ''' element carrying xsi:nil.
    ''' </summary>
    Private deliveryNotesField() As String
    
    ''' <summary>
    ''' These dates are Strings, unlike the Date members elsewhere, so no date format is applied.
    ''' The text is written and read back exactly as stored.
    ''' </summary>
    Private shippingDatesField() As String
    
    Private contractNumbersField() As String
    
    Private supplierCompanyCodesField() As String
    
    Private customerCompanyCodesField() As String
    
    Private dealerCodesField() As String
    
    Private costCentersField() As String
    
    Private projectNumbersField() As String
    
    Private generalLedgerAccountNumbersField() As String
    
    ''' <summary>
    ''' glnNumbersSupplier and glnNumbersCustomer both name their items glnNumber. Only the
    ''' different wrapper names keep the two lists apart on reading.
    ''' </summary>
    Private glnNumbersSupplierField() As String
    
    Private glnNumbersCustomerField() As String
    
    Private materialNumbersField() As String
    
    Private itemNumbersField() As String
    
    Private ekaerIdsField() As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("orderNumber", IsNullable:=false)>  _
    Public Property orderNumbers() As String()
        Get
            ' Returns the stored array itself, not a copy, so changing an entry through it changes
            ' the next output. VB arrays have fixed length, so growing the list means passing a
            ' new array to the setter.
            Return Me.orderNumbersField
        End Get
        Set
            Me.orderNumbersField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("deliveryNote", IsNullable:=false)>  _
    Public Property deliveryNotes() As String()
        Get
            Return Me.deliveryNotesField
        End Get
        Set
            Me.deliveryNotesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("shippingDate", IsNullable:=false)>  _
    Public Property shippingDates() As String()
        Get
            Return Me.shippingDatesField
        End Get
        Set
            Me.shippingDatesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("contractNumber", IsNullable:=false)>  _
    Public Property contractNumbers() As String()
        Get
            Return Me.contractNumbersField
        End Get
        Set
            Me.contractNumbersField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("supplierCompanyCode", IsNullable:=false)>  _
    Public Property supplierCompanyCodes() As String()
        Get
            Return Me.supplierCompanyCodesField
        End Get
        Set
            Me.supplierCompanyCodesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("customerCompanyCode", IsNullable:=false)>  _
    Public Property customerCompanyCodes() As String()
        Get
            Return Me.customerCompanyCodesField
        End Get
        Set
            Me.customerCompanyCodesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("dealerCode", IsNullable:=false)>  _
    Public Property dealerCodes() As String()
        Get
            Return Me.dealerCodesField
        End Get
        Set
            Me.dealerCodesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("costCenter", IsNullable:=false)>  _
    Public Property costCenters() As String()
        Get
            Return Me.costCentersField
        End Get
        Set
            Me.costCentersField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("projectNumber", IsNullable:=false)>  _
    Public Property projectNumbers() As String()
        Get
            Return Me.projectNumbersField
        End Get
        Set
            Me.projectNumbersField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("generalLedgerAccountNumber", IsNullable:=false)>  _
    Public Property generalLedgerAccountNumbers() As String()
        Get
            Return Me.generalLedgerAccountNumbersField
        End Get
        Set
            Me.generalLedgerAccountNumbersField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("glnNumber", IsNullable:=false)>  _
    Public Property glnNumbersSupplier() As String()
        Get
            Return Me.glnNumbersSupplierField
        End Get
        Set
            Me.glnNumbersSupplierField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("glnNumber", IsNullable:=false)>  _
    Public Property glnNumbersCustomer() As String()
        Get
            Return Me.glnNumbersCustomerField
        End Get
        Set
            Me.glnNumbersCustomerField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("materialNumber", IsNullable:=false)>  _
    Public Property materialNumbers() As String()
        Get
            Return Me.materialNumbersField
        End Get
        Set
            Me.materialNumbersField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("itemNumber", IsNullable:=false)>  _
    Public Property itemNumbers() As String()
        Get
            Return Me.itemNumbersField
        End Get
        Set
            Me.itemNumbersField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("ekaerId", IsNullable:=false)>  _
    Public Property ekaerIds() As String()
        Get
            Return Me.ekaerIdsField
        End Get
        Set
            Me.ekaerIdsField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Partial Public Class AdditionalDataType
    
    Private dataNameField As String
    
    Private dataDescriptionField As String
    
    Private dataValueField As String
    
    '''<remarks/>
    Public Property dataName() As String
        Get
            Return Me.dataNameField
        End Get
        Set
            Me.dataNameField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property dataDescription() As String
        Get
            Return Me.dataDescriptionField
        End Get
        Set
            Me.dataDescriptionField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property dataValue() As String
        Get
            Return Me.dataValueField
        End Get
        Set
            Me.dataValueField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Partial Public Class LinesType
    
    ''' <summary>
    ''' mergedItemIndicator has no flag, so it is always written, as false on a new instance, ahead
    ''' of every line element.
    ''' </summary>
    Private mergedItemIndicatorField As Boolean
    
    ''' <summary>
    ''' Flattened, so each LineType becomes a line element directly under the lines element. A
    ''' Nothing or empty array writes only mergedItemIndicator, and array order is output order,
    ''' because nothing sorts by lineNumber.
    ''' </summary>
    Private lineField() As LineType
    
    '''<remarks/>
    Public Property mergedItemIndicator() As Boolean
        Get
            Return Me.mergedItemIndicatorField
        End Get
        Set
            Me.mergedItemIndicatorField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("line")>  _
    Public Property line() As LineType()
        Get
            Return Me.lineField
        End Get
        Set
            Me.lineField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Partial Public Class LineType
    
    ''' <summary>
    ''' Held as a String with DataType nonNegativeInteger. Comparing two of these as Strings orders
    ''' "10" before "9", so ordering lines by number needs a numeric parse first.
    ''' </summary>
    Private lineNumberField As String
    
    ''' <summary>
    ''' Nothing omits lineModificationReference. Once present, it always writes a lineOperation,
    ''' because that enum has no flag.
    ''' </summary>
    Private lineModificationReferenceField As LineModificationReferenceType
    
    ''' <summary>
    ''' A wrapped array: referencesToOtherLines holds one referenceToOtherLine child per entry, each
    ''' typed as nonNegativeInteger text. Nothing here checks that a referenced number belongs to a
    ''' line in the same invoice.
    ''' </summary>
    Private referencesToOtherLinesField() As String
    
    Private advanceDataField As AdvanceDataType
    
    ''' <summary>
    ''' A wrapped array of ProductCodeType under productCodes, each entry written as a productCode
    ''' element that makes its own element choice through ItemElementName.
    ''' </summary>
    Private productCodesField() As ProductCodeType
    
    ''' <summary>
    ''' lineExpressionIndicator has no flag and is always written, as false on a new line. Every
    ''' optional value that follows relies on its own flag instead.
    ''' </summary>
    Private lineExpressionIndicatorField As Boolean
    
    Private lineNatureIndicatorField As LineNatureIndicatorType
    
    ''' <summary>
    ''' Until this is True, the lineNatureIndicator field's default PRODUCT is not written. Reading
    ''' a line without the element leaves it False.
    ''' </summary>
    Private lineNatureIndicatorFieldSpecified As Boolean
    
    Private lineDescriptionField As String
    
    ''' <summary>
    ''' quantity, unitPrice and unitPriceHUF are each optional with their own flag. The line derives
    ''' no net amount from them, so a quantity of 3 at a unitPrice of 10 leaves lineNetAmount at
    ''' whatever was assigned.
    ''' </summary>
    Private quantityField As Decimal
    
    Private quantityFieldSpecified As Boolean
    
    ''' <summary>
    ''' The field defaults to PIECE, which is written only once unitOfMeasureSpecified is True.
    ''' unitOfMeasureOwn is an independent String, so OWN with no own text, or own text beside
    ''' another unit, is written as given.
    ''' </summary>
    Private unitOfMeasureField As UnitOfMeasureType
    
    Private unitOfMeasureFieldSpecified As Boolean
    
    Private unitOfMeasureOwnField As String
    
    Private unitPriceField As Decimal
    
    Private unitPriceFieldSpecified As Boolean
    
    Private unitPriceHUFField As Decimal
    
    Private unitPriceHUFFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nothing omits the discount. An instance that is present still applies its own flags, so a
    ''' DiscountDataType with both flags False writes at most its description.
    ''' </summary>
    Private lineDiscountDataField As DiscountDataType
    
    ''' <summary>
    ''' The runtime type chooses between lineAmountsNormal and lineAmountsSimplified. Both carry a
    ''' lineVatRate, so code reading the rate tests the type first. Under Option Strict Off,
    ''' Item.lineVatRate compiles late-bound and fails at run time when Item is Nothing.
    ''' </summary>
    Private itemField As Object
    
    Private intermediatedServiceField As Boolean
    
    Private intermediatedServiceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nothing omits aggregateInvoiceLineData. When present, its lineDeliveryDate is always written
    ''' inside it.
    ''' </summary>
    Private aggregateInvoiceLineDataField As AggregateInvoiceLineDataType
    
    ''' <summary>
    ''' Nothing omits newTransportMean. When present, its vehicle, aircraft or vessel choice is made
    ''' by the runtime type of its Item.
    ''' </summary>
    Private newTransportMeanField As NewTransportMeanType
    
    Private depositIndicatorField As Boolean
    
    Private depositIndicatorFieldSpecified As Boolean
    
    ''' <summary>
    ''' This Boolean is independent of productFeeClause and lineProductFeeContent below. Setting it
    ''' True with its flag neither requires nor creates any fee content.
    ''' </summary>
    Private obligatedForProductFeeField As Boolean
    
    Private obligatedForProductFeeFieldSpecified As Boolean
    
    ''' <summary>
    ''' The field is gPCExciseField, but the element name comes from the property, GPCExcise, with a
    ''' capital G. XML names are case-sensitive, so renaming the property changes what readers must
    ''' match.
    ''' </summary>
    Private gPCExciseField As Decimal
    
    Private gPCExciseFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nothing omits dieselOilPurchase. A present instance always writes its purchaseDate, and it
    ''' writes its quantity only with that quantity's flag set.
    ''' </summary>
    Private dieselOilPurchaseField As DieselOilPurchaseType
    
    ''' <summary>
    ''' netaDeclaration follows the same flag rule as the other optional Booleans on the line. A
    ''' False flag drops even a True value.
    ''' </summary>
    Private netaDeclarationField As Boolean
    
    Private netaDeclarationFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nothing omits productFeeClause. A present clause writes customerDeclaration or
    ''' productFeeTakeoverData according to the runtime type of its Item.
    ''' </summary>
    Private productFeeClauseField As ProductFeeClauseType
    
    ''' <summary>
    ''' Flattened like productFeeData in ProductFeeSummaryType and uses the same ProductFeeDataType,
    ''' so each entry writes its code, quantity, unit, rate and amount, with the Decimals always
    ''' present.
    ''' </summary>
    Private lineProductFeeContentField() As ProductFeeDataType
    
    ''' <summary>
    ''' Shares ConventionalInvoiceInfoType with invoiceDetail, so the same wrapper-per-list layout
    ''' appears at line level.
    ''' </summary>
    Private conventionalLineInfoField As ConventionalInvoiceInfoType
    
    ''' <summary>
    ''' Flattened and declared last, so additionalLineData elements close each line element, in
    ''' array order.
    ''' </summary>
    Private additionalLineDataField() As AdditionalDataType
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger")>  _
    Public Property lineNumber() As String
        Get
            Return Me.lineNumberField
        End Get
        Set
            Me.lineNumberField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property lineModificationReference() As LineModificationReferenceType
        Get
            Return Me.lineModificationReferenceField
        End Get
        Set
            Me.lineModificationReferenceField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("referenceToOtherLine", DataType:="nonNegativeInteger", IsNullable:=false)>  _
    Public Property referencesToOtherLines() As String()
        Get
            Return Me.referencesToOtherLinesField
        End Get
        Set
            Me.referencesToOtherLinesField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property advanceData() As AdvanceDataType
        Get
            Return Me.advanceDataField
        End Get
        Set
            Me.advanceDataField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("productCode", IsNullable:=false)>  _
    Public Property productCodes() As ProductCodeType()
        Get
            Return Me.productCodesField
        End Get
        Set
            Me.productCodesField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property lineExpressionIndicator() As Boolean
        Get
            Return Me.lineExpressionIndicatorField
        End Get
        Set
            Me.lineExpressionIndicatorField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property lineNatureIndicator() As LineNatureIndicatorType
        Get
            Return Me.lineNatureIndicatorField
        End Get
        Set
            Me.lineNatureIndicatorField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property lineNatureIndicatorSpecified() As Boolean
        Get
            Return Me.lineNatureIndicatorFieldSpecified
        End Get
        Set
            Me.lineNatureIndicatorFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property lineDescription() As String
        Get
            Return Me.lineDescriptionField
        End Get
        Set
            Me.lineDescriptionField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property quantity() As Decimal
        Get
            Return Me.quantityField
        End Get
        Set
            Me.quantityField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property quantitySpecified() As Boolean
        Get
            Return Me.quantityFieldSpecified
        End Get
        Set
            Me.quantityFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property unitOfMeasure() As UnitOfMeasureType
        Get
            Return Me.unitOfMeasureField
        End Get
        Set
            Me.unitOfMeasureField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property unitOfMeasureSpecified() As Boolean
        Get
            Return Me.unitOfMeasureFieldSpecified
        End Get
        Set
            Me.unitOfMeasureFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property unitOfMeasureOwn() As String
        Get
            Return Me.unitOfMeasureOwnField
        End Get
        Set
            Me.unitOfMeasureOwnField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property unitPrice() As Decimal
        Get
            Return Me.unitPriceField
        End Get
        Set
            Me.unitPriceField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property unitPriceSpecified() As Boolean
        Get
            Return Me.unitPriceFieldSpecified
        End Get
        Set
            Me.unitPriceFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property unitPriceHUF() As Decimal
        Get
            Return Me.unitPriceHUFField
        End Get
        Set
            Me.unitPriceHUFField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property unitPriceHUFSpecified() As Boolean
        Get
            Return Me.unitPriceHUFFieldSpecified
        End Get
        Set
            Me.unitPriceHUFFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property lineDiscountData() As DiscountDataType
        Get
            Return Me.lineDiscountDataField
        End Get
        Set
            Me.lineDiscountDataField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("lineAmountsNormal", GetType(LineAmountsNormalType)),  _
     System.Xml.Serialization.XmlElementAttribute("lineAmountsSimplified", GetType(LineAmountsSimplifiedType))>  _
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property intermediatedService() As Boolean
        Get
            Return Me.intermediatedServiceField
        End Get
        Set
            Me.intermediatedServiceField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property intermediatedServiceSpecified() As Boolean
        Get
            Return Me.intermediatedServiceFieldSpecified
        End Get
        Set
            Me.intermediatedServiceFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property aggregateInvoiceLineData() As AggregateInvoiceLineDataType
        Get
            Return Me.aggregateInvoiceLineDataField
        End Get
        Set
            Me.aggregateInvoiceLineDataField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property newTransportMean() As NewTransportMeanType
        Get
            Return Me.newTransportMeanField
        End Get
        Set
            Me.newTransportMeanField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property depositIndicator() As Boolean
        Get
            Return Me.depositIndicatorField
        End Get
        Set
            Me.depositIndicatorField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property depositIndicatorSpecified() As Boolean
        Get
            Return Me.depositIndicatorFieldSpecified
        End Get
        Set
            Me.depositIndicatorFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property obligatedForProductFee() As Boolean
        Get
            Return Me.obligatedForProductFeeField
        End Get
        Set
            Me.obligatedForProductFeeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property obligatedForProductFeeSpecified() As Boolean
        Get
            Return Me.obligatedForProductFeeFieldSpecified
        End Get
        Set
            Me.obligatedForProductFeeFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property GPCExcise() As Decimal
        Get
            Return Me.gPCExciseField
        End Get
        Set
            Me.gPCExciseField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property GPCExciseSpecified() As Boolean
        Get
            Return Me.gPCExciseFieldSpecified
        End Get
        Set
            Me.gPCExciseFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property dieselOilPurchase() As DieselOilPurchaseType
        Get
            Return Me.dieselOilPurchaseField
        End Get
        Set
            Me.dieselOilPurchaseField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property netaDeclaration() As Boolean
        Get
            Return Me.netaDeclarationField
        End Get
        Set
            Me.netaDeclarationField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property netaDeclarationSpecified() As Boolean
        Get
            Return Me.netaDeclarationFieldSpecified
        End Get
        Set
            Me.netaDeclarationFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property productFeeClause() As ProductFeeClauseType
        Get
            Return Me.productFeeClauseField
        End Get
        Set
            Me.productFeeClauseField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("lineProductFeeContent")>  _
    Public Property lineProductFeeContent() As ProductFeeDataType()
        Get
            Return Me.lineProductFeeContentField
        End Get
        Set
            Me.lineProductFeeContentField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property conventionalLineInfo() As ConventionalInvoiceInfoType
        Get
            Return Me.conventionalLineInfoField
        End Get
        Set
            Me.conventionalLineInfoField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("additionalLineData")>  _
    Public Property additionalLineData() As AdditionalDataType()
        Get
            Return Me.additionalLineDataField
        End Get
        Set
            Me.additionalLineDataField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Partial Public Class LineModificationReferenceType
    
    ''' <summary>
    ''' Text typed as nonNegativeInteger, like LineType.lineNumber. Nothing here checks that it
    ''' names a line that exists.
    ''' </summary>
    Private lineNumberReferenceField As String
    
    ''' <summary>
    ''' An enum with no flag, so lineOperation is always written, and a new instance writes CREATE,
    ''' the 0 member, until MODIFY is assigned.
    ''' </summary>
    Private lineOperationField As LineOperationType
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger")>  _
    Public Property lineNumberReference() As String
        Get
            Return Me.lineNumberReferenceField
        End Get
        Set
            Me.lineNumberReferenceField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property lineOperation() As LineOperationType
        Get
            Return Me.lineOperationField
        End Get
        Set
            Me.lineOperationField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Public Enum LineOperationType
    
    '''<remarks/>
    CREATE
    
    '''<remarks/>
    MODIFY
End Enum
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Partial Public Class AdvanceDataType
    
    ''' <summary>
    ''' advanceIndicator is always written, as false by default. advancePaymentData is a separate
    ''' reference, so a True indicator with Nothing payment data writes only the indicator.
    ''' </summary>
    Private advanceIndicatorField As Boolean
    
    Private advancePaymentDataField As AdvancePaymentDataType
    
    '''<remarks/>
    Public Property advanceIndicator() As Boolean
        Get
            Return Me.advanceIndicatorField
        End Get
        Set
            Me.advanceIndicatorField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property advancePaymentData() As AdvancePaymentDataType
        Get
            Return Me.advancePaymentDataField
        End Get
        Set
            Me.advancePaymentDataField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Partial Public Class AdvancePaymentDataType
    
    ''' <summary>
    ''' Nothing drops advanceOriginalInvoice. advancePaymentDate and advanceExchangeRate have no
    ''' flags, so they write DateTime.MinValue's date and 0 when never set.
    ''' </summary>
    Private advanceOriginalInvoiceField As String
    
    Private advancePaymentDateField As Date
    
    Private advanceExchangeRateField As Decimal
    
    '''<remarks/>
    Public Property advanceOriginalInvoice() As String
        Get
            Return Me.advanceOriginalInvoiceField
        End Get
        Set
            Me.advanceOriginalInvoiceField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
    Public Property advancePaymentDate() As Date
        Get
            Return Me.advancePaymentDateField
        End Get
        Set
            Me.advancePaymentDateField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property advanceExchangeRate() As Decimal
        Get
            Return Me.advanceExchangeRateField
        End Get
        Set
            Me.advanceExchangeRateField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Partial Public Class ProductCodeType
    
    ''' <summary>
    ''' productCodeCategory is always written, and VTSZ, the 0 member, is what a new instance
    ''' writes.
    ''' </summary>
    Private productCodeCategoryField As ProductCodeCategoryType
    
    ''' <summary>
    ''' Item is a String, and both allowed elements take a String, so only ItemElementName decides
    ''' between productCodeValue and productCodeOwnValue.
    ''' </summary>
    Private itemField As String
    
    ''' <summary>
    ''' Defaults to productCodeOwnValue, the 0 member of ItemChoiceType1. A code with only Item set
    ''' is therefore written as productCodeOwnValue even when productCodeCategory is not OWN,
    ''' because the class does not link the two.
    ''' </summary>
    Private itemElementNameField As ItemChoiceType1
    
    '''<remarks/>
    Public Property productCodeCategory() As ProductCodeCategoryType
        Get
            Return Me.productCodeCategoryField
        End Get
        Set
            Me.productCodeCategoryField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("productCodeOwnValue", GetType(String)),  _
     System.Xml.Serialization.XmlElementAttribute("productCodeValue", GetType(String)),  _
     System.Xml.Serialization.XmlChoiceIdentifierAttribute("ItemElementName")>  _
    Public Property Item() As String
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ItemElementName() As ItemChoiceType1
        Get
            Return Me.itemElementNameField
        End Get
        Set
            Me.itemElementNameField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Public Enum ProductCodeCategoryType
    
    '''<remarks/>
    VTSZ
    
    '''<remarks/>
    SZJ
    
    '''<remarks/>
    KN
    
    '''<remarks/>
    AHK
    
    '''<remarks/>
    CSK
    
    '''<remarks/>
    KT
    
    '''<remarks/>
    EJ
    
    '''<remarks/>
    TESZOR
    
    '''<remarks/>
    OWN
    
    '''<remarks/>
    OTHER
End Enum
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/data", IncludeInSchema:=false)>  _
Public Enum ItemChoiceType1
    
    '''<remarks/>
    productCodeOwnValue
    
    '''<remarks/>
    productCodeValue
End Enum
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Public Enum LineNatureIndicatorType
    
    '''<remarks/>
    PRODUCT
    
    '''<remarks/>
    SERVICE
    
    '''<remarks/>
    OTHER
End Enum
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Public Enum UnitOfMeasureType
    
    '''<remarks/>
    PIECE
    
    '''<remarks/>
    KILOGRAM
    
    '''<remarks/>
    TON
    
    '''<remarks/>
    KWH
    
    '''<remarks/>
    DAY
    
    '''<remarks/>
    HOUR
    
    '''<remarks/>
    MINUTE
    
    '''<remarks/>
    MONTH
    
    '''<remarks/>
    LITER
    
    '''<remarks/>
    KILOMETER
    
    '''<remarks/>
    CUBIC_METER
    
    '''<remarks/>
    METER
    
    '''<remarks/>
    LINEAR_METER
    
    '''<remarks/>
    CARTON
    
    '''<remarks/>
    PACK
    
    '''<remarks/>
    OWN
End Enum
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Partial Public Class LineNetAmountDataType
    
    ''' <summary>
    ''' Both Decimals are always written when the object exists. lineNetAmountHUF is stored on its
    ''' own and not converted from lineNetAmount with any rate here.
    ''' </summary>
    Private lineNetAmountField As Decimal
    
    Private lineNetAmountHUFField As Decimal
    
    '''<remarks/>
    Public Property lineNetAmount() As Decimal
        Get
            Return Me.lineNetAmountField
        End Get
        Set
            Me.lineNetAmountField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property lineNetAmountHUF() As Decimal
        Get
            Return Me.lineNetAmountHUFField
        End Get
        Set
            Me.lineNetAmountHUFField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Public Enum MarginSchemeType
    
    '''<remarks/>
    TRAVEL_AGENCY
    
    '''<remarks/>
    SECOND_HAND
    
    '''<remarks/>
    ARTWORK
    
    '''<remarks/>
    ANTIQUES
End Enum
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Partial Public Class VatAmountMismatchType
    
    ''' <summary>
    ''' Used as the vatAmountMismatch choice of VatRateType. Although its type is unique among that
    ''' choice's options, ItemElementName must still say vatAmountMismatch, because the choice
    ''' identifier governs every value.
    ''' </summary>
    Private vatRateField As Decimal
    
    ''' <summary>
    ''' The property is written [case] because Case is a VB keyword. The brackets only escape the
    ''' name, and the element is still called case.
    ''' </summary>
    Private caseField As String
    
    '''<remarks/>
    Public Property vatRate() As Decimal
        Get
            Return Me.vatRateField
        End Get
        Set
            Me.vatRateField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property [case]() As String
        Get
            Return Me.caseField
        End Get
        Set
            Me.caseField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Partial Public Class DetailedReasonType
    
    ''' <summary>
    ''' Shared by the vatExemption and vatOutOfScope choices of VatRateType. An instance does not
    ''' record which of the two it belongs to, so the owning VatRateType's ItemElementName carries
    ''' that.
    ''' </summary>
    Private caseField As String
    
    ''' <summary>
    ''' reason is free text, and Nothing omits it. case is declared first, so it is written first.
    ''' </summary>
    Private reasonField As String
    
    '''<remarks/>
    Public Property [case]() As String
        Get
            Return Me.caseField
        End Get
        Set
            Me.caseField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property reason() As String
        Get
            Return Me.reasonField
        End Get
        Set
            Me.reasonField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/data", IncludeInSchema:=false)>  _
Public Enum ItemChoiceType2
    
    '''<remarks/>
    marginSchemeIndicator
    
    '''<remarks/>
    noVatCharge
    
    '''<remarks/>
    vatAmountMismatch
    
    '''<remarks/>
    vatContent
    
    '''<remarks/>
    vatDomesticReverseCharge
    
    '''<remarks/>
    vatExemption
    
    '''<remarks/>
    vatOutOfScope
    
    '''<remarks/>
    vatPercentage
End Enum
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Partial Public Class LineVatDataType
    
    ''' <summary>
    ''' Both amounts are always written. lineVatAmount is not derived here from the line's net
    ''' amount and rate, so 100 net at a 27 rate stays 0 VAT until assigned.
    ''' </summary>
    Private lineVatAmountField As Decimal
    
    Private lineVatAmountHUFField As Decimal
    
    '''<remarks/>
    Public Property lineVatAmount() As Decimal
        Get
            Return Me.lineVatAmountField
        End Get
        Set
            Me.lineVatAmountField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property lineVatAmountHUF() As Decimal
        Get
            Return Me.lineVatAmountHUFField
        End Get
        Set
            Me.lineVatAmountHUFField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Partial Public Class LineGrossAmountDataType
    
    ''' <summary>
    ''' Both gross amounts are written even when never set, as 0, because neither has a Specified
    ''' flag.
    ''' </summary>
    Private lineGrossAmountNormalField As Decimal
    
    Private lineGrossAmountNormalHUFField As Decimal
    
    '''<remarks/>
    Public Property lineGrossAmountNormal() As Decimal
        Get
            Return Me.lineGrossAmountNormalField
        End Get
        Set
            Me.lineGrossAmountNormalField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property lineGrossAmountNormalHUF() As Decimal
        Get
            Return Me.lineGrossAmountNormalHUFField
        End Get
        Set
            Me.lineGrossAmountNormalHUFField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Partial Public Class LineAmountsSimplifiedType
    
    ''' <summary>
    ''' A separate class from LineAmountsNormalType, so LineType.Item's runtime type alone selects
    ''' lineAmountsSimplified. This form carries a rate and a gross amount but no net or VAT parts.
    ''' </summary>
    Private lineVatRateField As VatRateType
    
    ''' <summary>
    ''' lineGrossAmountSimplified and its HUF counterpart are always written, as 0 if unset, and
    ''' neither is derived from the other.
    ''' </summary>
    Private lineGrossAmountSimplifiedField As Decimal
    
    Private lineGrossAmountSimplifiedHUFField As Decimal
    
    '''<remarks/>
    Public Property lineVatRate() As VatRateType
        Get
            Return Me.lineVatRateField
        End Get
        Set
            Me.lineVatRateField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property lineGrossAmountSimplified() As Decimal
        Get
            Return Me.lineGrossAmountSimplifiedField
        End Get
        Set
            Me.lineGrossAmountSimplifiedField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property lineGrossAmountSimplifiedHUF() As Decimal
        Get
            Return Me.lineGrossAmountSimplifiedHUFField
        End Get
        Set
            Me.lineGrossAmountSimplifiedHUFField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Partial Public Class AircraftType
    
    ''' <summary>
    ''' Three value members with no flags. An empty AircraftType assigned to
    ''' NewTransportMeanType.Item still writes takeOffWeight 0, airCargo false and operationHours 0.
    ''' </summary>
    Private takeOffWeightField As Decimal
    
    Private airCargoField As Boolean
    
    Private operationHoursField As Decimal
    
    '''<remarks/>
    Public Property takeOffWeight() As Decimal
        Get
            Return Me.takeOffWeightField
        End Get
        Set
            Me.takeOffWeightField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property airCargo() As Boolean
        Get
            Return Me.airCargoField
        End Get
        Set
            Me.airCargoField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property operationHours() As Decimal
        Get
            Return Me.operationHoursField
        End Get
        Set
            Me.operationHoursField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Partial Public Class VehicleType
    
    ''' <summary>
    ''' Same pattern as AircraftType: engineCapacity, enginePower and kms are always written, and
    ''' the class records no unit for any of them.
    ''' </summary>
    Private engineCapacityField As Decimal
    
    Private enginePowerField As Decimal
    
    Private kmsField As Decimal
    
    '''<remarks/>
    Public Property engineCapacity() As Decimal
        Get
            Return Me.engineCapacityField
        End Get
        Set
            Me.engineCapacityField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property enginePower() As Decimal
        Get
            Return Me.enginePowerField
        End Get
        Set
            Me.enginePowerField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property kms() As Decimal
        Get
            Return Me.kmsField
        End Get
        Set
            Me.kmsField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Partial Public Class VesselType
    
    ''' <summary>
    ''' length, activityReferred and sailedHours have no flags, so a new VesselType writes 0, false
    ''' and 0.
    ''' </summary>
    Private lengthField As Decimal
    
    Private activityReferredField As Boolean
    
    Private sailedHoursField As Decimal
    
    '''<remarks/>
    Public Property length() As Decimal
        Get
            Return Me.lengthField
        End Get
        Set
            Me.lengthField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property activityReferred() As Boolean
        Get
            Return Me.activityReferredField
        End Get
        Set
            Me.activityReferredField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property sailedHours() As Decimal
        Get
            Return Me.sailedHoursField
        End Get
        Set
            Me.sailedHoursField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Partial Public Class ProductFeeClauseType
    
    ''' <summary>
    ''' The runtime type chooses between customerDeclaration and productFeeTakeoverData, and any
    ''' other type makes serialization throw. A clause whose Item is Nothing writes an empty
    ''' productFeeClause element.
    ''' </summary>
    Private itemField As Object
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("customerDeclaration", GetType(CustomerDeclarationType)),  _
     System.Xml.Serialization.XmlElementAttribute("productFeeTakeoverData", GetType(ProductFeeTakeoverDataType))>  _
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Partial Public Class CustomerDeclarationType
    
    ''' <summary>
    ''' productStream is always written, as BATTERY, the 0 member, when unset. productFeeWeight is
    ''' optional through its flag.
    ''' </summary>
    Private productStreamField As ProductStreamType
    
    Private productFeeWeightField As Decimal
    
    Private productFeeWeightFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property productStream() As ProductStreamType
        Get
            Return Me.productStreamField
        End Get
        Set
            Me.productStreamField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property productFeeWeight() As Decimal
        Get
            Return Me.productFeeWeightField
        End Get
        Set
            Me.productFeeWeightField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property productFeeWeightSpecified() As Boolean
        Get
            Return Me.productFeeWeightFieldSpecified
        End Get
        Set
            Me.productFeeWeightFieldSpecified = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Public Enum ProductStreamType
    
    '''<remarks/>
    BATTERY
    
    '''<remarks/>
    PACKAGING
    
    '''<remarks/>
    OTHER_PETROL
    
    '''<remarks/>
    ELECTRONIC
    
    '''<remarks/>
    TIRE
    
    '''<remarks/>
    COMMERCIAL
    
    '''<remarks/>
    PLASTIC
    
    '''<remarks/>
    OTHER_CHEMICAL
    
    '''<remarks/>
    PAPER
End Enum
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Partial Public Class ProductFeeTakeoverDataType
    
    ''' <summary>
    ''' takeoverReason is always written. Its 0 member Item01 is written as 01 through XmlEnum, so a
    ''' new instance writes 01. A VB identifier cannot begin with a digit, hence the Item prefix on
    ''' every member, which the XML text leaves out.
    ''' </summary>
    Private takeoverReasonField As TakeoverType
    
    Private takeoverAmountField As Decimal
    
    ''' <summary>
    ''' With this False the takeoverAmount element is omitted, so a takeover can be written with
    ''' only its reason.
    ''' </summary>
    Private takeoverAmountFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property takeoverReason() As TakeoverType
        Get
            Return Me.takeoverReasonField
        End Get
        Set
            Me.takeoverReasonField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property takeoverAmount() As Decimal
        Get
            Return Me.takeoverAmountField
        End Get
        Set
            Me.takeoverAmountField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property takeoverAmountSpecified() As Boolean
        Get
            Return Me.takeoverAmountFieldSpecified
        End Get
        Set
            Me.takeoverAmountFieldSpecified = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Public Enum TakeoverType
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("01")>  _
    Item01
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("02_aa")>  _
    Item02_aa
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("02_ab")>  _
    Item02_ab
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("02_b")>  _
    Item02_b
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("02_c")>  _
    Item02_c
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("02_d")>  _
    Item02_d
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("02_ea")>  _
    Item02_ea
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("02_eb")>  _
    Item02_eb
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("02_fa")>  _
    Item02_fa
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("02_fb")>  _
    Item02_fb
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("02_ga")>  _
    Item02_ga
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("02_gb")>  _
    Item02_gb
End Enum
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Public Enum ProductFeeMeasuringUnitType
    
    '''<remarks/>
    DARAB
    
    '''<remarks/>
    KG
End Enum
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Public Enum ProductFeeOperationType
    
    '''<remarks/>
    REFUND
    
    '''<remarks/>
    DEPOSIT
End Enum
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Partial Public Class VatRateNetDataType
    
    ''' <summary>
    ''' Both net amounts are always written, and neither is converted from the other here.
    ''' </summary>
    Private vatRateNetAmountField As Decimal
    
    Private vatRateNetAmountHUFField As Decimal
    
    '''<remarks/>
    Public Property vatRateNetAmount() As Decimal
        Get
            Return Me.vatRateNetAmountField
        End Get
        Set
            Me.vatRateNetAmountField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property vatRateNetAmountHUF() As Decimal
        Get
            Return Me.vatRateNetAmountHUFField
        End Get
        Set
            Me.vatRateNetAmountHUFField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Partial Public Class VatRateVatDataType
    
    ''' <summary>
    ''' Both VAT amounts are always written, as 0 when unset, with nothing here computing them from
    ''' the net amounts.
    ''' </summary>
    Private vatRateVatAmountField As Decimal
    
    Private vatRateVatAmountHUFField As Decimal
    
    '''<remarks/>
    Public Property vatRateVatAmount() As Decimal
        Get
            Return Me.vatRateVatAmountField
        End Get
        Set
            Me.vatRateVatAmountField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property vatRateVatAmountHUF() As Decimal
        Get
            Return Me.vatRateVatAmountHUFField
        End Get
        Set
            Me.vatRateVatAmountHUFField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Partial Public Class VatRateGrossDataType
    
    ''' <summary>
    ''' The gross pair is stored as assigned. With net 100 and VAT 27 in its siblings, 127 appears
    ''' only if it is set here.
    ''' </summary>
    Private vatRateGrossAmountField As Decimal
    
    Private vatRateGrossAmountHUFField As Decimal
    
    '''<remarks/>
    Public Property vatRateGrossAmount() As Decimal
        Get
            Return Me.vatRateGrossAmountField
        End Get
        Set
            Me.vatRateGrossAmountField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property vatRateGrossAmountHUF() As Decimal
        Get
            Return Me.vatRateGrossAmountHUFField
        End Get
        Set
            Me.vatRateGrossAmountHUFField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Partial Public Class SummarySimplifiedType
    
    ''' <summary>
    ''' A vatRate of Nothing omits the rate element, while the two Decimals after it are always
    ''' written. A present vatRate still needs Item and ItemElementName to agree.
    ''' </summary>
    Private vatRateField As VatRateType
    
    Private vatContentGrossAmountField As Decimal
    
    Private vatContentGrossAmountHUFField As Decimal
    
    '''<remarks/>
    Public Property vatRate() As VatRateType
        Get
            Return Me.vatRateField
        End Get
        Set
            Me.vatRateField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property vatContentGrossAmount() As Decimal
        Get
            Return Me.vatContentGrossAmountField
        End Get
        Set
            Me.vatContentGrossAmountField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property vatContentGrossAmountHUF() As Decimal
        Get
            Return Me.vatContentGrossAmountHUFField
        End Get
        Set
            Me.vatContentGrossAmountHUFField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Partial Public Class SummaryGrossDataType
    
    ''' <summary>
    ''' Stored as given. With SummaryNormalType totals of 1000 net and 270 VAT, invoiceGrossAmount
    ''' stays 0 until 1270 is assigned.
    ''' </summary>
    Private invoiceGrossAmountField As Decimal
    
    Private invoiceGrossAmountHUFField As Decimal
    
    '''<remarks/>
    Public Property invoiceGrossAmount() As Decimal
        Get
            Return Me.invoiceGrossAmountField
        End Get
        Set
            Me.invoiceGrossAmountField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property invoiceGrossAmountHUF() As Decimal
        Get
            Return Me.invoiceGrossAmountHUFField
        End Get
        Set
            Me.invoiceGrossAmountHUFField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Partial Public Class InvoiceMainType
    
    ''' <summary>
    ''' Entries may mix invoice and batchInvoice. Each is written as the element bound to its
    ''' runtime type, in array order, and on reading the element name picks the type. A Nothing
    ''' array leaves an empty invoiceMain element.
    ''' </summary>
    Private itemsField() As Object
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("batchInvoice", GetType(BatchInvoiceType)),  _
     System.Xml.Serialization.XmlElementAttribute("invoice", GetType(InvoiceType))>  _
    Public Property Items() As Object()
        Get
            Return Me.itemsField
        End Get
        Set
            Me.itemsField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/data")>  _
Partial Public Class InvoiceDataType
    
    ''' <summary>
    ''' InvoiceData derives from this type and adds only XmlRoot, so serializing an InvoiceData
    ''' writes these four members, in this order, inside the root element. A serializer built for
    ''' InvoiceDataType itself would use the type name as the root element instead.
    ''' </summary>
    Private invoiceNumberField As String
    
    ''' <summary>
    ''' No Specified flag, so invoiceIssueDate is always written, as DateTime.MinValue's date when
    ''' never set, with any time part dropped.
    ''' </summary>
    Private invoiceIssueDateField As Date
    
    ''' <summary>
    ''' completenessIndicator is always written, as false on a new instance.
    ''' </summary>
    Private completenessIndicatorField As Boolean
    
    ''' <summary>
    ''' Nothing omits invoiceMain. A present instance writes its invoice and batchInvoice entries as
    ''' described on InvoiceMainType.Items.
    ''' </summary>
    Private invoiceMainField As InvoiceMainType
    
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
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
    Public Property invoiceIssueDate() As Date
        Get
            Return Me.invoiceIssueDateField
        End Get
        Set
            Me.invoiceIssueDateField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property completenessIndicator() As Boolean
        Get
            Return Me.completenessIndicatorField
        End Get
        Set
            Me.completenessIndicatorField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property invoiceMain() As InvoiceMainType
        Get
            Return Me.invoiceMainField
        End Get
        Set
            Me.invoiceMainField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/data"),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://schemas.nav.gov.hu/OSA/3.0/data", IsNullable:=false)>  _
Partial Public Class InvoiceData
    Inherits InvoiceDataType
End Class
