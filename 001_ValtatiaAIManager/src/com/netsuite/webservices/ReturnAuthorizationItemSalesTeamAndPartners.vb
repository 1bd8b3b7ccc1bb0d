' Defines the XML data shapes for a return-authorization line item, for a sales-team list and its
' entries, and for a partners list, as XmlSerializer reads and writes them for the NetSuite SOAP
' web services. Each class only holds fields behind pass-through properties, and the serializer
' does all conversion to and from XML. Each value-typed member is paired with a Boolean
' ...Specified property that the serializer ignores as an element. The serializer checks that flag
' before it writes the value and sets it when it reads the value, so callers must set both for a
' value to go out. The two list classes carry a replaceAll XML attribute that starts as True and
' is written only when it is False.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.netsuite.webservices
    
    ''' <summary>
    ''' One line of a return authorization. Properties that hold references (RecordRef, String,
    ''' arrays, InventoryDetail) are left out of the XML when they are Nothing. Each value-typed
    ''' property (Long, Double, Boolean, Date, enum) is written only when its matching ...Specified
    ''' flag is True. Serializable lets the runtime serialize the private fields directly.
    ''' DebuggerStepThrough makes the debugger step over the trivial accessors.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:customers_2018_2.transactions.webservices.netsuite.com")>  _
    Public Class ReturnAuthorizationItem
        Inherits Object
        
        ''' <summary>
        ''' RecordRef fields hold references to other records rather than the records themselves. A
        ''' field left as Nothing is simply not sent, so the server sees no element at all rather
        ''' than an empty one.
        ''' </summary>
        Private jobField As RecordRef
        
        Private itemField As RecordRef
        
        ''' <summary>
        ''' A Long always holds a value, so this field cannot show on its own whether the caller set
        ''' it; orderLineFieldSpecified carries that fact.
        ''' </summary>
        Private orderLineField As Long
        
        ''' <summary>
        ''' False by default, so a new item sends no orderLine element even though orderLineField is
        ''' 0. If a received message has an orderLine element, the serializer sets this to True.
        ''' </summary>
        Private orderLineFieldSpecified As Boolean
        
        Private lineField As Long
        
        Private lineFieldSpecified As Boolean
        
        ''' <summary>
        ''' Both the quantity value and its presence flag live in the field pair that starts here.
        ''' Reading quantity without checking quantitySpecified cannot tell an absent quantity from
        ''' a real 0.
        ''' </summary>
        Private quantityField As Double
        
        Private quantityFieldSpecified As Boolean
        
        ''' <summary>
        ''' The received and billed quantities follow the same value-plus-flag pattern as quantity.
        ''' After deserialization, check their flags before treating 0 as meaningful.
        ''' </summary>
        Private quantityReceivedField As Double
        
        Private quantityReceivedFieldSpecified As Boolean
        
        Private quantityBilledField As Double
        
        Private quantityBilledFieldSpecified As Boolean
        
        Private unitsField As RecordRef
        
        ''' <summary>
        ''' Nested object serialized as a child element with its own structure. It stays Nothing,
        ''' and is not sent, unless the caller assigns one.
        ''' </summary>
        Private inventoryDetailField As InventoryDetail
        
        Private descriptionField As String
        
        ''' <summary>
        ''' Serial numbers travel as one string, not an array. Any splitting or joining of several
        ''' numbers is up to the caller and the server.
        ''' </summary>
        Private serialNumbersField As String
        
        Private priceField As RecordRef
        
        ''' <summary>
        ''' The rate is kept as text, unlike amount, which is a Double. The serializer therefore
        ''' passes it through exactly as given, with no numeric formatting or parsing, and with no
        ''' Specified flag because Nothing already means absent.
        ''' </summary>
        Private rateField As String
        
        Private amountField As Double
        
        Private amountFieldSpecified As Boolean
        
        ''' <summary>
        ''' Array of custom field references for the item's options. Its attribute on the options
        ''' property wraps the entries in an options element.
        ''' </summary>
        Private optionsField() As CustomFieldRef
        
        Private revRecTermInMonthsField As Long
        
        Private revRecTermInMonthsFieldSpecified As Boolean
        
        ''' <summary>
        ''' For Boolean members the Specified flag separates "send False" from "send nothing".
        ''' Sending False requires deferRevRecFieldSpecified = True, while a new instance sends
        ''' neither.
        ''' </summary>
        Private deferRevRecField As Boolean
        
        Private deferRevRecFieldSpecified As Boolean
        
        Private isClosedField As Boolean
        
        Private isClosedFieldSpecified As Boolean
        
        Private isDropShipmentField As Boolean
        
        Private isDropShipmentFieldSpecified As Boolean
        
        Private inventoryLocationField As RecordRef
        
        Private inventorySubsidiaryField As RecordRef
        
        Private catchUpPeriodField As RecordRef
        
        Private departmentField As RecordRef
        
        ''' <summary>
        ''' Enum-typed value field. It defaults to the enum's zero value, so only
        ''' costEstimateTypeFieldSpecified shows whether that value was chosen or is just the
        ''' default.
        ''' </summary>
        Private costEstimateTypeField As ItemCostEstimateType
        
        Private costEstimateTypeFieldSpecified As Boolean
        
        Private costEstimateField As Double
        
        Private costEstimateFieldSpecified As Boolean
        
        Private taxDetailsReferenceField As String
        
        ''' <summary>
        ''' The field is named classField, but its property must be written [class] because Class is
        ''' a Visual Basic keyword.
        ''' </summary>
        Private classField As RecordRef
        
        Private locationField As RecordRef
        
        Private revRecScheduleField As RecordRef
        
        ''' <summary>
        ''' Date is a value type, so an unset start date would otherwise serialize as the minimum
        ''' DateTime. The paired Specified flag keeps that default from being sent.
        ''' </summary>
        Private revRecStartDateField As Date
        
        Private revRecStartDateFieldSpecified As Boolean
        
        Private revRecEndDateField As Date
        
        Private revRecEndDateFieldSpecified As Boolean
        
        Private taxCodeField As RecordRef
        
        ''' <summary>
        ''' Tax rates and amounts are Doubles with presence flags. Setting taxRate1 = 7.5 without
        ''' taxRate1Specified = True sends no rate at all.
        ''' </summary>
        Private taxRate1Field As Double
        
        Private taxRate1FieldSpecified As Boolean
        
        Private taxRate2Field As Double
        
        Private taxRate2FieldSpecified As Boolean
        
        Private tax1AmtField As Double
        
        Private tax1AmtFieldSpecified As Boolean
        
        Private grossAmtField As Double
        
        Private grossAmtFieldSpecified As Boolean
        
        Private isTaxableField As Boolean
        
        Private isTaxableFieldSpecified As Boolean
        
        ''' <summary>
        ''' The gift-certificate fields are plain strings. Each one is omitted when Nothing and
        ''' needs no presence flag.
        ''' </summary>
        Private giftCertFromField As String
        
        Private giftCertRecipientNameField As String
        
        Private giftCertRecipientEmailField As String
        
        Private giftCertMessageField As String
        
        Private giftCertNumberField As String
        
        ''' <summary>
        ''' VSOE enum and numeric fields below all follow the value-plus-Specified pattern. Each
        ''' flag is independent, so one can be sent without the others.
        ''' </summary>
        Private vsoeSopGroupField As VsoeSopGroup
        
        Private vsoeSopGroupFieldSpecified As Boolean
        
        Private vsoeIsEstimateField As Boolean
        
        Private vsoeIsEstimateFieldSpecified As Boolean
        
        Private vsoePriceField As Double
        
        Private vsoePriceFieldSpecified As Boolean
        
        Private vsoeAmountField As Double
        
        Private vsoeAmountFieldSpecified As Boolean
        
        Private altSalesAmtField As Double
        
        Private altSalesAmtFieldSpecified As Boolean
        
        Private taxAmountField As Double
        
        Private taxAmountFieldSpecified As Boolean
        
        Private vsoeAllocationField As Double
        
        Private vsoeAllocationFieldSpecified As Boolean
        
        Private vsoeDeferralField As VsoeDeferral
        
        Private vsoeDeferralFieldSpecified As Boolean
        
        Private vsoePermitDiscountField As VsoePermitDiscount
        
        Private vsoePermitDiscountFieldSpecified As Boolean
        
        Private vsoeDeliveredField As Boolean
        
        Private vsoeDeliveredFieldSpecified As Boolean
        
        ''' <summary>
        ''' Item-level custom fields, serialized under a customFieldList wrapper element whose
        ''' entries are named customField in the core platform namespace.
        ''' </summary>
        Private customFieldListField() As CustomFieldRef
        
        ''' <summary>
        ''' Simple accessor with no validation or copying. The caller and this item share the same
        ''' RecordRef instance, so later changes to it show up when the item is serialized.
        ''' </summary>
        Public Property job() As RecordRef
            Get
                Return Me.jobField
            End Get
            Set
                Me.jobField = value
            End Set
        End Property
        
        Public Property item() As RecordRef
            Get
                Return Me.itemField
            End Get
            Set
                Me.itemField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Assigning a value here does not set orderLineSpecified. Both must be set, for example
        ''' orderLine = 3 with orderLineSpecified = True, or nothing is sent.
        ''' </summary>
        Public Property orderLine() As Long
            Get
                Return Me.orderLineField
            End Get
            Set
                Me.orderLineField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML. The serializer still finds it by the
        ''' "Specified" name suffix and uses it to control the orderLine element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property orderLineSpecified() As Boolean
            Get
                Return Me.orderLineFieldSpecified
            End Get
            Set
                Me.orderLineFieldSpecified = value
            End Set
        End Property
        
        Public Property line() As Long
            Get
                Return Me.lineField
            End Get
            Set
                Me.lineField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property lineSpecified() As Boolean
            Get
                Return Me.lineFieldSpecified
            End Get
            Set
                Me.lineFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Example: quantity = 0 with quantitySpecified = True sends a quantity element holding 0.
        ''' Leaving the flag False sends no quantity, and the server receives no value for it.
        ''' </summary>
        Public Property quantity() As Double
            Get
                Return Me.quantityField
            End Get
            Set
                Me.quantityField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property quantitySpecified() As Boolean
            Get
                Return Me.quantityFieldSpecified
            End Get
            Set
                Me.quantityFieldSpecified = value
            End Set
        End Property
        
        Public Property quantityReceived() As Double
            Get
                Return Me.quantityReceivedField
            End Get
            Set
                Me.quantityReceivedField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property quantityReceivedSpecified() As Boolean
            Get
                Return Me.quantityReceivedFieldSpecified
            End Get
            Set
                Me.quantityReceivedFieldSpecified = value
            End Set
        End Property
        
        Public Property quantityBilled() As Double
            Get
                Return Me.quantityBilledField
            End Get
            Set
                Me.quantityBilledField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property quantityBilledSpecified() As Boolean
            Get
                Return Me.quantityBilledFieldSpecified
            End Get
            Set
                Me.quantityBilledFieldSpecified = value
            End Set
        End Property
        
        Public Property units() As RecordRef
            Get
                Return Me.unitsField
            End Get
            Set
                Me.unitsField = value
            End Set
        End Property
        
        Public Property inventoryDetail() As InventoryDetail
            Get
                Return Me.inventoryDetailField
            End Get
            Set
                Me.inventoryDetailField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Free-text description. Nothing omits the element, while an empty string still writes an
        ''' empty element.
        ''' </summary>
        Public Property description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
            End Set
        End Property
        
        Public Property serialNumbers() As String
            Get
                Return Me.serialNumbersField
            End Get
            Set
                Me.serialNumbersField = value
            End Set
        End Property
        
        Public Property price() As RecordRef
            Get
                Return Me.priceField
            End Get
            Set
                Me.priceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A caller-formatted string such as "12.50" is sent unchanged. The format is not checked
        ''' here.
        ''' </summary>
        Public Property rate() As String
            Get
                Return Me.rateField
            End Get
            Set
                Me.rateField = value
            End Set
        End Property
        
        Public Property amount() As Double
            Get
                Return Me.amountField
            End Get
            Set
                Me.amountField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property amountSpecified() As Boolean
            Get
                Return Me.amountFieldSpecified
            End Get
            Set
                Me.amountFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' The wrapper element is named after the property. Each array entry is written as a
        ''' customField element in the core platform namespace, and IsNullable false means entries
        ''' are not written with an xsi:nil marker. A Nothing array omits the whole options element.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("customField", [Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com", IsNullable:=false)>  _
        Public Property options() As CustomFieldRef()
            Get
                Return Me.optionsField
            End Get
            Set
                Me.optionsField = value
            End Set
        End Property
        
        Public Property revRecTermInMonths() As Long
            Get
                Return Me.revRecTermInMonthsField
            End Get
            Set
                Me.revRecTermInMonthsField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property revRecTermInMonthsSpecified() As Boolean
            Get
                Return Me.revRecTermInMonthsFieldSpecified
            End Get
            Set
                Me.revRecTermInMonthsFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Send True or False only together with deferRevRecSpecified = True. Otherwise the element
        ''' is left out whatever this value is.
        ''' </summary>
        Public Property deferRevRec() As Boolean
            Get
                Return Me.deferRevRecField
            End Get
            Set
                Me.deferRevRecField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property deferRevRecSpecified() As Boolean
            Get
                Return Me.deferRevRecFieldSpecified
            End Get
            Set
                Me.deferRevRecFieldSpecified = value
            End Set
        End Property
        
        Public Property isClosed() As Boolean
            Get
                Return Me.isClosedField
            End Get
            Set
                Me.isClosedField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property isClosedSpecified() As Boolean
            Get
                Return Me.isClosedFieldSpecified
            End Get
            Set
                Me.isClosedFieldSpecified = value
            End Set
        End Property
        
        Public Property isDropShipment() As Boolean
            Get
                Return Me.isDropShipmentField
            End Get
            Set
                Me.isDropShipmentField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property isDropShipmentSpecified() As Boolean
            Get
                Return Me.isDropShipmentFieldSpecified
            End Get
            Set
                Me.isDropShipmentFieldSpecified = value
            End Set
        End Property
        
        Public Property inventoryLocation() As RecordRef
            Get
                Return Me.inventoryLocationField
            End Get
            Set
                Me.inventoryLocationField = value
            End Set
        End Property
        
        Public Property inventorySubsidiary() As RecordRef
            Get
                Return Me.inventorySubsidiaryField
            End Get
            Set
                Me.inventorySubsidiaryField = value
            End Set
        End Property
        
        Public Property catchUpPeriod() As RecordRef
            Get
                Return Me.catchUpPeriodField
            End Get
            Set
                Me.catchUpPeriodField = value
            End Set
        End Property
        
        Public Property department() As RecordRef
            Get
                Return Me.departmentField
            End Get
            Set
                Me.departmentField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Serialized by enum member name. When reading, a value not defined in
        ''' ItemCostEstimateType makes deserialization fail rather than fall back to a default.
        ''' </summary>
        Public Property costEstimateType() As ItemCostEstimateType
            Get
                Return Me.costEstimateTypeField
            End Get
            Set
                Me.costEstimateTypeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property costEstimateTypeSpecified() As Boolean
            Get
                Return Me.costEstimateTypeFieldSpecified
            End Get
            Set
                Me.costEstimateTypeFieldSpecified = value
            End Set
        End Property
        
        Public Property costEstimate() As Double
            Get
                Return Me.costEstimateField
            End Get
            Set
                Me.costEstimateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property costEstimateSpecified() As Boolean
            Get
                Return Me.costEstimateFieldSpecified
            End Get
            Set
                Me.costEstimateFieldSpecified = value
            End Set
        End Property
        
        Public Property taxDetailsReference() As String
            Get
                Return Me.taxDetailsReferenceField
            End Get
            Set
                Me.taxDetailsReferenceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Brackets escape the keyword. The XML element name still comes from the member name, so
        ''' the element is written as class.
        ''' </summary>
        Public Property [class]() As RecordRef
            Get
                Return Me.classField
            End Get
            Set
                Me.classField = value
            End Set
        End Property
        
        Public Property location() As RecordRef
            Get
                Return Me.locationField
            End Get
            Set
                Me.locationField = value
            End Set
        End Property
        
        Public Property revRecSchedule() As RecordRef
            Get
                Return Me.revRecScheduleField
            End Get
            Set
                Me.revRecScheduleField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Without a data-type override the serializer writes this as an XML date-time. The value
        ''' is sent only when revRecStartDateSpecified is True.
        ''' </summary>
        Public Property revRecStartDate() As Date
            Get
                Return Me.revRecStartDateField
            End Get
            Set
                Me.revRecStartDateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property revRecStartDateSpecified() As Boolean
            Get
                Return Me.revRecStartDateFieldSpecified
            End Get
            Set
                Me.revRecStartDateFieldSpecified = value
            End Set
        End Property
        
        Public Property revRecEndDate() As Date
            Get
                Return Me.revRecEndDateField
            End Get
            Set
                Me.revRecEndDateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property revRecEndDateSpecified() As Boolean
            Get
                Return Me.revRecEndDateFieldSpecified
            End Get
            Set
                Me.revRecEndDateFieldSpecified = value
            End Set
        End Property
        
        Public Property taxCode() As RecordRef
            Get
                Return Me.taxCodeField
            End Get
            Set
                Me.taxCodeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds the rate as given. Nothing here links it to taxCode or to tax1Amt, so keeping them
        ''' consistent is up to the caller or the server.
        ''' </summary>
        Public Property taxRate1() As Double
            Get
                Return Me.taxRate1Field
            End Get
            Set
                Me.taxRate1Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property taxRate1Specified() As Boolean
            Get
                Return Me.taxRate1FieldSpecified
            End Get
            Set
                Me.taxRate1FieldSpecified = value
            End Set
        End Property
        
        Public Property taxRate2() As Double
            Get
                Return Me.taxRate2Field
            End Get
            Set
                Me.taxRate2Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property taxRate2Specified() As Boolean
            Get
                Return Me.taxRate2FieldSpecified
            End Get
            Set
                Me.taxRate2FieldSpecified = value
            End Set
        End Property
        
        Public Property tax1Amt() As Double
            Get
                Return Me.tax1AmtField
            End Get
            Set
                Me.tax1AmtField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property tax1AmtSpecified() As Boolean
            Get
                Return Me.tax1AmtFieldSpecified
            End Get
            Set
                Me.tax1AmtFieldSpecified = value
            End Set
        End Property
        
        Public Property grossAmt() As Double
            Get
                Return Me.grossAmtField
            End Get
            Set
                Me.grossAmtField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property grossAmtSpecified() As Boolean
            Get
                Return Me.grossAmtFieldSpecified
            End Get
            Set
                Me.grossAmtFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Like the other Booleans, False here is sent only when isTaxableSpecified is True.
        ''' Otherwise the server gets no taxable setting from this item.
        ''' </summary>
        Public Property isTaxable() As Boolean
            Get
                Return Me.isTaxableField
            End Get
            Set
                Me.isTaxableField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property isTaxableSpecified() As Boolean
            Get
                Return Me.isTaxableFieldSpecified
            End Get
            Set
                Me.isTaxableFieldSpecified = value
            End Set
        End Property
        
        Public Property giftCertFrom() As String
            Get
                Return Me.giftCertFromField
            End Get
            Set
                Me.giftCertFromField = value
            End Set
        End Property
        
        Public Property giftCertRecipientName() As String
            Get
                Return Me.giftCertRecipientNameField
            End Get
            Set
                Me.giftCertRecipientNameField = value
            End Set
        End Property
        
        Public Property giftCertRecipientEmail() As String
            Get
                Return Me.giftCertRecipientEmailField
            End Get
            Set
                Me.giftCertRecipientEmailField = value
            End Set
        End Property
        
        Public Property giftCertMessage() As String
            Get
                Return Me.giftCertMessageField
            End Get
            Set
                Me.giftCertMessageField = value
            End Set
        End Property
        
        Public Property giftCertNumber() As String
            Get
                Return Me.giftCertNumberField
            End Get
            Set
                Me.giftCertNumberField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Enum value with a presence flag. The serializer writes it only when
        ''' vsoeSopGroupSpecified is True.
        ''' </summary>
        Public Property vsoeSopGroup() As VsoeSopGroup
            Get
                Return Me.vsoeSopGroupField
            End Get
            Set
                Me.vsoeSopGroupField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property vsoeSopGroupSpecified() As Boolean
            Get
                Return Me.vsoeSopGroupFieldSpecified
            End Get
            Set
                Me.vsoeSopGroupFieldSpecified = value
            End Set
        End Property
        
        Public Property vsoeIsEstimate() As Boolean
            Get
                Return Me.vsoeIsEstimateField
            End Get
            Set
                Me.vsoeIsEstimateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property vsoeIsEstimateSpecified() As Boolean
            Get
                Return Me.vsoeIsEstimateFieldSpecified
            End Get
            Set
                Me.vsoeIsEstimateFieldSpecified = value
            End Set
        End Property
        
        Public Property vsoePrice() As Double
            Get
                Return Me.vsoePriceField
            End Get
            Set
                Me.vsoePriceField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property vsoePriceSpecified() As Boolean
            Get
                Return Me.vsoePriceFieldSpecified
            End Get
            Set
                Me.vsoePriceFieldSpecified = value
            End Set
        End Property
        
        Public Property vsoeAmount() As Double
            Get
                Return Me.vsoeAmountField
            End Get
            Set
                Me.vsoeAmountField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property vsoeAmountSpecified() As Boolean
            Get
                Return Me.vsoeAmountFieldSpecified
            End Get
            Set
                Me.vsoeAmountFieldSpecified = value
            End Set
        End Property
        
        Public Property altSalesAmt() As Double
            Get
                Return Me.altSalesAmtField
            End Get
            Set
                Me.altSalesAmtField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property altSalesAmtSpecified() As Boolean
            Get
                Return Me.altSalesAmtFieldSpecified
            End Get
            Set
                Me.altSalesAmtFieldSpecified = value
            End Set
        End Property
        
        Public Property taxAmount() As Double
            Get
                Return Me.taxAmountField
            End Get
            Set
                Me.taxAmountField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property taxAmountSpecified() As Boolean
            Get
                Return Me.taxAmountFieldSpecified
            End Get
            Set
                Me.taxAmountFieldSpecified = value
            End Set
        End Property
        
        Public Property vsoeAllocation() As Double
            Get
                Return Me.vsoeAllocationField
            End Get
            Set
                Me.vsoeAllocationField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property vsoeAllocationSpecified() As Boolean
            Get
                Return Me.vsoeAllocationFieldSpecified
            End Get
            Set
                Me.vsoeAllocationFieldSpecified = value
            End Set
        End Property
        
        Public Property vsoeDeferral() As VsoeDeferral
            Get
                Return Me.vsoeDeferralField
            End Get
            Set
                Me.vsoeDeferralField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property vsoeDeferralSpecified() As Boolean
            Get
                Return Me.vsoeDeferralFieldSpecified
            End Get
            Set
                Me.vsoeDeferralFieldSpecified = value
            End Set
        End Property
        
        Public Property vsoePermitDiscount() As VsoePermitDiscount
            Get
                Return Me.vsoePermitDiscountField
            End Get
            Set
                Me.vsoePermitDiscountField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property vsoePermitDiscountSpecified() As Boolean
            Get
                Return Me.vsoePermitDiscountFieldSpecified
            End Get
            Set
                Me.vsoePermitDiscountFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Last VSOE flag. Its Specified companion below controls whether the element is written.
        ''' </summary>
        Public Property vsoeDelivered() As Boolean
            Get
                Return Me.vsoeDeliveredField
            End Get
            Set
                Me.vsoeDeliveredField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property vsoeDeliveredSpecified() As Boolean
            Get
                Return Me.vsoeDeliveredFieldSpecified
            End Get
            Set
                Me.vsoeDeliveredFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same wrapper-and-customField mapping as options, but under a customFieldList element.
        ''' Leaving it Nothing sends no custom fields for the line.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("customField", [Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com", IsNullable:=false)>  _
        Public Property customFieldList() As CustomFieldRef()
            Get
                Return Me.customFieldListField
            End Get
            Set
                Me.customFieldListField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Wrapper for the sales-team entries of a return authorization. It pairs the repeated entries
    ''' with a replaceAll attribute on the list element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:customers_2018_2.transactions.webservices.netsuite.com")>  _
    Public Class ReturnAuthorizationSalesTeamList
        Inherits Object
        
        ''' <summary>
        ''' Array of team entries. Nothing or an empty array writes no salesTeam elements.
        ''' </summary>
        Private salesTeamField() As ReturnAuthorizationSalesTeam
        
        ''' <summary>
        ''' Starts as True. Because the property declares DefaultValue(true), the serializer writes
        ''' this attribute only when it is False, and a message with no attribute leaves it True.
        ''' </summary>
        Private replaceAllField As Boolean = true
        
        ''' <summary>
        ''' XmlElement on an array flattens it, so each entry is written as a sibling salesTeam
        ''' element directly inside the list element, with no extra wrapper. For example, two
        ''' entries produce two salesTeam children.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("salesTeam")>  _
        Public Property salesTeam() As ReturnAuthorizationSalesTeam()
            Get
                Return Me.salesTeamField
            End Get
            Set
                Me.salesTeamField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Sent as an XML attribute, not a child element. With the default True nothing is written,
        ''' and replaceAll = False writes replaceAll="false" on the list element.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute(true)>  _
        Public Property replaceAll() As Boolean
            Get
                Return Me.replaceAllField
            End Get
            Set
                Me.replaceAllField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One sales-team entry: an employee and role reference plus a primary flag and a contribution
    ''' figure. The flag and the figure each have a presence flag.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:customers_2018_2.transactions.webservices.netsuite.com")>  _
    Public Class ReturnAuthorizationSalesTeam
        Inherits Object
        
        ''' <summary>
        ''' Employee and sales role are record references and are omitted when Nothing.
        ''' </summary>
        Private employeeField As RecordRef
        
        Private salesRoleField As RecordRef
        
        ''' <summary>
        ''' isPrimary and contribution are value types, so each has a Specified companion that must
        ''' be True for it to be sent.
        ''' </summary>
        Private isPrimaryField As Boolean
        
        Private isPrimaryFieldSpecified As Boolean
        
        ''' <summary>
        ''' Stored as a Double as given. Nothing here checks its range, or that the contributions
        ''' across a list add up to any total.
        ''' </summary>
        Private contributionField As Double
        
        Private contributionFieldSpecified As Boolean
        
        Public Property employee() As RecordRef
            Get
                Return Me.employeeField
            End Get
            Set
                Me.employeeField = value
            End Set
        End Property
        
        Public Property salesRole() As RecordRef
            Get
                Return Me.salesRoleField
            End Get
            Set
                Me.salesRoleField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Setting isPrimary = True without isPrimarySpecified = True sends no isPrimary element.
        ''' </summary>
        Public Property isPrimary() As Boolean
            Get
                Return Me.isPrimaryField
            End Get
            Set
                Me.isPrimaryField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ignored as an element. It tells the serializer whether to write isPrimary and is set to
        ''' True when isPrimary is read.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property isPrimarySpecified() As Boolean
            Get
                Return Me.isPrimaryFieldSpecified
            End Get
            Set
                Me.isPrimaryFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Example: contribution = 50 with contributionSpecified = True writes a contribution
        ''' element holding 50. With the flag False, nothing is written.
        ''' </summary>
        Public Property contribution() As Double
            Get
                Return Me.contributionField
            End Get
            Set
                Me.contributionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Presence flag for contribution. It is False on a new entry and set to True when the
        ''' element is read.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property contributionSpecified() As Boolean
            Get
                Return Me.contributionFieldSpecified
            End Get
            Set
                Me.contributionFieldSpecified = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Partners counterpart of the sales-team list. It holds repeated Partners entries plus the
    ''' same replaceAll attribute.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:customers_2018_2.transactions.webservices.netsuite.com")>  _
    Public Class ReturnAuthorizationPartnersList
        Inherits Object
        
        ''' <summary>
        ''' Entries of type Partners, which is defined elsewhere. Nothing or an empty array writes
        ''' no partners elements.
        ''' </summary>
        Private partnersField() As Partners
        
        ''' <summary>
        ''' Same default as the sales-team list: True, written as an attribute only when set to
        ''' False.
        ''' </summary>
        Private replaceAllField As Boolean = true
        
        ''' <summary>
        ''' Flattened array, so each entry is written directly as a partners element inside the list
        ''' element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("partners")>  _
        Public Property partners() As Partners()
            Get
                Return Me.partnersField
            End Get
            Set
                Me.partnersField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DefaultValue(true) keeps the attribute off the wire for True. Only replaceAll = False is
        ''' sent, and an absent attribute on input leaves the initial True.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute(true)>  _
        Public Property replaceAll() As Boolean
            Get
                Return Me.replaceAllField
            End Get
            Set
                Me.replaceAllField = value
            End Set
        End Property
    End Class
End Namespace
