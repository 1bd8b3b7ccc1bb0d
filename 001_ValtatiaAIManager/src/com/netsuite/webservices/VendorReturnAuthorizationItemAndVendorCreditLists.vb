' Holds XML-serializable data classes for vendor return authorization item lines, vendor credit
' expense and item lists, and tax detail lists. Each class is a set of private fields behind plain
' get/set properties with no logic, so data enters and leaves them only through callers or
' XmlSerializer. Each XmlTypeAttribute places a class in a purchases or common schema namespace,
' and array properties become either wrapped or repeated elements. Value-type members come paired
' with an XmlIgnore'd Specified flag that decides whether they are written. The three list classes
' share a replaceAll attribute that defaults to True. No state is shared between instances, and
' the only ordering rule is to set a Specified flag before serializing its value.
Namespace com.netsuite.webservices
''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:purchases_2018_2.transactions.webservices.netsuite.com")>
Public Class VendorReturnAuthorizationItem

    ''' <summary>
    ''' Reference-typed members such as this RecordRef have no Specified companion: XmlSerializer
    ''' writes no element when the field is Nothing, so leaving it unset is how a caller omits it.
    ''' </summary>
    Private itemField As RecordRef

    ''' <summary>
    ''' Plain string passed through as text; Nothing means the element is left out, while an empty
    ''' string is still written as an empty element.
    ''' </summary>
    Private vendorNameField As String

    ''' <summary>
    ''' Long cannot be Nothing, so its default 0 cannot by itself signal absence; the
    ''' lineFieldSpecified flag below carries that information instead.
    ''' </summary>
    Private lineField As Long

    ''' <summary>
    ''' The serializer links this flag to lineField by the "Specified" name suffix. When it is False
    ''' the line element is not written at all, whatever lineField holds. On reading XML, the
    ''' serializer sets it True whenever a line element was present.
    ''' </summary>
    Private lineFieldSpecified As Boolean

    ''' <summary>
    ''' Same value-plus-flag pairing as line; orderLine and line are independent, so setting one
    ''' says nothing about the other.
    ''' </summary>
    Private orderLineField As Long

    Private orderLineFieldSpecified As Boolean

    ''' <summary>
    ''' Worked case: quantity = 5 with quantityFieldSpecified left False serializes no quantity
    ''' element. Setting quantitySpecified = True writes 5. Deserializing XML that contains quantity
    ''' 5 fills both fields, 5 and True.
    ''' </summary>
    Private quantityField As Double

    Private quantityFieldSpecified As Boolean

    Private unitsField As RecordRef

    ''' <summary>
    ''' InventoryDetail is a reference type with no Specified flag; Nothing omits it.
    ''' </summary>
    Private inventoryDetailField As InventoryDetail

    ''' <summary>
    ''' Array member written through the XmlArrayItem rule on serialNumbersList: a wrapper element
    ''' holding one recordRef child per entry.
    ''' </summary>
    Private serialNumbersListField() As RecordRef

    Private descriptionField As String

    ''' <summary>
    ''' Kept as free text; nothing in this class splits or validates it.
    ''' </summary>
    Private binNumbersField As String

    ''' <summary>
    ''' Typed as String rather than Double, so whatever text the caller sets is sent unparsed, and a
    ''' value read back is not converted to a number here.
    ''' </summary>
    Private rateField As String

    ''' <summary>
    ''' Double amount paired with amountFieldSpecified; an amount of 0 is only sent when the flag is
    ''' True, which lets a caller send an explicit zero.
    ''' </summary>
    Private amountField As Double

    Private amountFieldSpecified As Boolean

    Private taxCodeField As RecordRef

    ''' <summary>
    ''' The two tax rates and tax1Amt each carry their own flag, so any subset of them can be sent.
    ''' </summary>
    Private taxRate1Field As Double

    Private taxRate1FieldSpecified As Boolean

    Private taxRate2Field As Double

    Private taxRate2FieldSpecified As Boolean

    Private grossAmtField As Double

    Private grossAmtFieldSpecified As Boolean

    Private tax1AmtField As Double

    Private tax1AmtFieldSpecified As Boolean

    ''' <summary>
    ''' Custom field values for the line, written under an options wrapper whose children are named
    ''' customField in the core namespace.
    ''' </summary>
    Private optionsField() As CustomFieldRef

    Private departmentField As RecordRef

    Private classField As RecordRef

    Private locationField As RecordRef

    Private customerField As RecordRef

    ''' <summary>
    ''' For Booleans the flag separates "not sent" from "sent as False". With
    ''' isBillableFieldSpecified False, the value is omitted even if isBillableField is True.
    ''' </summary>
    Private isBillableField As Boolean

    Private isBillableFieldSpecified As Boolean

    Private isClosedField As Boolean

    Private isClosedFieldSpecified As Boolean

    ''' <summary>
    ''' Nothing omits it; there is no Specified pairing for RecordRef members.
    ''' </summary>
    Private amortizationSchedField As RecordRef

    Private isDropShipmentField As Boolean

    Private isDropShipmentFieldSpecified As Boolean

    Private taxAmountField As Double

    Private taxAmountFieldSpecified As Boolean

    ''' <summary>
    ''' Plain string; nothing in these classes links it to the TaxDetails entry with the same
    ''' property name, so any matching is left to callers.
    ''' </summary>
    Private taxDetailsReferenceField As String

    ''' <summary>
    ''' Date cannot be Nothing, so the default date value is only left out of the XML because
    ''' amortizStartDateFieldSpecified stays False. Set the flag whenever a real date is assigned.
    ''' </summary>
    Private amortizStartDateField As Date

    Private amortizStartDateFieldSpecified As Boolean

    Private amortizationEndDateField As Date

    Private amortizationEndDateFieldSpecified As Boolean

    ''' <summary>
    ''' Text like rate; no numeric conversion is done here.
    ''' </summary>
    Private amortizationResidualField As String

    ''' <summary>
    ''' Second CustomFieldRef array, separate from options, serialized under a customFieldList
    ''' wrapper with customField children.
    ''' </summary>
    Private customFieldListField() As CustomFieldRef

    '''<remarks/>
    Public Property item() As RecordRef
        Get
            ' All getters return the stored value or reference directly and all setters store it
            ' unchecked. No validation, null checks or change tracking happens in this class.
            Return Me.itemField
        End Get
        Set
            Me.itemField = Value
        End Set
    End Property

    '''<remarks/>
    Public Property vendorName() As String
        Get
            Return Me.vendorNameField
        End Get
        Set
            Me.vendorNameField = Value
        End Set
    End Property

    '''<remarks/>
    Public Property line() As Long
        Get
            Return Me.lineField
        End Get
        Set
            Me.lineField = Value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property lineSpecified() As Boolean
        Get
            ' XmlIgnoreAttribute keeps the flag itself from appearing as an element, while the
            ' serializer still reads it by naming convention to decide whether line is emitted.
            Return Me.lineFieldSpecified
        End Get
        Set
            ' A caller that sets line must also set this True, or the value is silently dropped
            ' from the request.
            Me.lineFieldSpecified = Value
        End Set
    End Property

    '''<remarks/>
    Public Property orderLine() As Long
        Get
            Return Me.orderLineField
        End Get
        Set
            Me.orderLineField = Value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property orderLineSpecified() As Boolean
        Get
            Return Me.orderLineFieldSpecified
        End Get
        Set
            Me.orderLineFieldSpecified = Value
        End Set
    End Property

    '''<remarks/>
    Public Property quantity() As Double
        Get
            ' Reading this after deserialization returns 0 both when quantity was absent and when
            ' it was 0; check quantitySpecified to tell them apart.
            Return Me.quantityField
        End Get
        Set
            Me.quantityField = Value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property quantitySpecified() As Boolean
        Get
            Return Me.quantityFieldSpecified
        End Get
        Set
            ' Clearing this after a value was set removes quantity from the next serialization
            ' without changing the stored number.
            Me.quantityFieldSpecified = Value
        End Set
    End Property

    '''<remarks/>
    Public Property units() As RecordRef
        Get
            Return Me.unitsField
        End Get
        Set
            Me.unitsField = Value
        End Set
    End Property

    '''<remarks/>
    Public Property inventoryDetail() As InventoryDetail
        Get
            Return Me.inventoryDetailField
        End Get
        Set
            Me.inventoryDetailField = Value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("recordRef", Namespace:="urn:core_2018_2.platform.webservices.netsuite.com", IsNullable:=False)>
    Public Property serialNumbersList() As RecordRef()
        Get
            ' Returns the array reference itself, not a copy, so changing its elements changes
            ' what is later serialized. IsNullable:=False means Nothing entries inside the array
            ' are skipped rather than written as nil elements.
            Return Me.serialNumbersListField
        End Get
        Set
            Me.serialNumbersListField = Value
        End Set
    End Property

    '''<remarks/>
    Public Property description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = Value
        End Set
    End Property

    '''<remarks/>
    Public Property binNumbers() As String
        Get
            Return Me.binNumbersField
        End Get
        Set
            Me.binNumbersField = Value
        End Set
    End Property

    '''<remarks/>
    Public Property rate() As String
        Get
            ' The serializer treats this member like any other string element; it does no
            ' formatting of its own.
            Return Me.rateField
        End Get
        Set
            Me.rateField = Value
        End Set
    End Property

    '''<remarks/>
    Public Property amount() As Double
        Get
            Return Me.amountField
        End Get
        Set
            ' Setting the value alone is not enough to send it; amountSpecified must also be True.
            Me.amountField = Value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property amountSpecified() As Boolean
        Get
            Return Me.amountFieldSpecified
        End Get
        Set
            Me.amountFieldSpecified = Value
        End Set
    End Property

    '''<remarks/>
    Public Property taxCode() As RecordRef
        Get
            Return Me.taxCodeField
        End Get
        Set
            Me.taxCodeField = Value
        End Set
    End Property

    '''<remarks/>
    Public Property taxRate1() As Double
        Get
            Return Me.taxRate1Field
        End Get
        Set
            Me.taxRate1Field = Value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property taxRate1Specified() As Boolean
        Get
            ' As with every flag here, the serializer sets it only when the matching element
            ' appears in incoming XML. Otherwise it keeps whatever value the object held before.
            Return Me.taxRate1FieldSpecified
        End Get
        Set
            Me.taxRate1FieldSpecified = Value
        End Set
    End Property

    '''<remarks/>
    Public Property taxRate2() As Double
        Get
            Return Me.taxRate2Field
        End Get
        Set
            Me.taxRate2Field = Value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property taxRate2Specified() As Boolean
        Get
            Return Me.taxRate2FieldSpecified
        End Get
        Set
            Me.taxRate2FieldSpecified = Value
        End Set
    End Property

    '''<remarks/>
    Public Property grossAmt() As Double
        Get
            Return Me.grossAmtField
        End Get
        Set
            Me.grossAmtField = Value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property grossAmtSpecified() As Boolean
        Get
            Return Me.grossAmtFieldSpecified
        End Get
        Set
            Me.grossAmtFieldSpecified = Value
        End Set
    End Property

    '''<remarks/>
    Public Property tax1Amt() As Double
        Get
            Return Me.tax1AmtField
        End Get
        Set
            Me.tax1AmtField = Value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property tax1AmtSpecified() As Boolean
        Get
            Return Me.tax1AmtFieldSpecified
        End Get
        Set
            Me.tax1AmtFieldSpecified = Value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("customField", Namespace:="urn:core_2018_2.platform.webservices.netsuite.com", IsNullable:=False)>
    Public Property options() As CustomFieldRef()
        Get
            ' The array is shared by reference with the caller, and Nothing entries are skipped on
            ' output because IsNullable is False.
            Return Me.optionsField
        End Get
        Set
            Me.optionsField = Value
        End Set
    End Property

    '''<remarks/>
    Public Property department() As RecordRef
        Get
            Return Me.departmentField
        End Get
        Set
            Me.departmentField = Value
        End Set
    End Property

    '''<remarks/>
    Public Property [class]() As RecordRef
        Get
            ' Brackets escape the Visual Basic keyword Class, so the property and its XML element
            ' are both named class.
            Return Me.classField
        End Get
        Set
            Me.classField = Value
        End Set
    End Property

    '''<remarks/>
    Public Property location() As RecordRef
        Get
            Return Me.locationField
        End Get
        Set
            Me.locationField = Value
        End Set
    End Property

    '''<remarks/>
    Public Property customer() As RecordRef
        Get
            Return Me.customerField
        End Get
        Set
            Me.customerField = Value
        End Set
    End Property

    '''<remarks/>
    Public Property isBillable() As Boolean
        Get
            Return Me.isBillableField
        End Get
        Set
            Me.isBillableField = Value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property isBillableSpecified() As Boolean
        Get
            ' With this False, isBillable is not sent, so a True set on the value alone has no
            ' effect on the XML.
            Return Me.isBillableFieldSpecified
        End Get
        Set
            Me.isBillableFieldSpecified = Value
        End Set
    End Property

    '''<remarks/>
    Public Property isClosed() As Boolean
        Get
            Return Me.isClosedField
        End Get
        Set
            Me.isClosedField = Value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property isClosedSpecified() As Boolean
        Get
            ' Same Boolean pairing as isBillable: the flag must be True for isClosed to be sent,
            ' including when isClosed is False.
            Return Me.isClosedFieldSpecified
        End Get
        Set
            Me.isClosedFieldSpecified = Value
        End Set
    End Property

    '''<remarks/>
    Public Property amortizationSched() As RecordRef
        Get
            Return Me.amortizationSchedField
        End Get
        Set
            Me.amortizationSchedField = Value
        End Set
    End Property

    '''<remarks/>
    Public Property isDropShipment() As Boolean
        Get
            Return Me.isDropShipmentField
        End Get
        Set
            Me.isDropShipmentField = Value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property isDropShipmentSpecified() As Boolean
        Get
            ' Paired flag for isDropShipment; only when it is True is the Boolean written.
            Return Me.isDropShipmentFieldSpecified
        End Get
        Set
            Me.isDropShipmentFieldSpecified = Value
        End Set
    End Property

    '''<remarks/>
    Public Property taxAmount() As Double
        Get
            Return Me.taxAmountField
        End Get
        Set
            Me.taxAmountField = Value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property taxAmountSpecified() As Boolean
        Get
            ' Governs taxAmount only; the other tax-related Doubles each have their own flag.
            Return Me.taxAmountFieldSpecified
        End Get
        Set
            Me.taxAmountFieldSpecified = Value
        End Set
    End Property

    '''<remarks/>
    Public Property taxDetailsReference() As String
        Get
            Return Me.taxDetailsReferenceField
        End Get
        Set
            Me.taxDetailsReferenceField = Value
        End Set
    End Property

    '''<remarks/>
    Public Property amortizStartDate() As Date
        Get
            ' Serialized as an XML date-time, so the Date's time part and kind affect the text
            ' that is written.
            Return Me.amortizStartDateField
        End Get
        Set
            Me.amortizStartDateField = Value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property amortizStartDateSpecified() As Boolean
        Get
            Return Me.amortizStartDateFieldSpecified
        End Get
        Set
            ' Must be True for amortizStartDate to reach the XML; it is independent of
            ' amortizationEndDateSpecified.
            Me.amortizStartDateFieldSpecified = Value
        End Set
    End Property

    '''<remarks/>
    Public Property amortizationEndDate() As Date
        Get
            Return Me.amortizationEndDateField
        End Get
        Set
            Me.amortizationEndDateField = Value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property amortizationEndDateSpecified() As Boolean
        Get
            Return Me.amortizationEndDateFieldSpecified
        End Get
        Set
            ' An end date can be sent without a start date, and vice versa; the class enforces no
            ' ordering between the two dates.
            Me.amortizationEndDateFieldSpecified = Value
        End Set
    End Property

    '''<remarks/>
    Public Property amortizationResidual() As String
        Get
            Return Me.amortizationResidualField
        End Get
        Set
            Me.amortizationResidualField = Value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("customField", Namespace:="urn:core_2018_2.platform.webservices.netsuite.com", IsNullable:=False)>
    Public Property customFieldList() As CustomFieldRef()
        Get
            ' Unlike options, this array goes out under a customFieldList wrapper; both use
            ' customField item elements in the core namespace.
            Return Me.customFieldListField
        End Get
        Set
            Me.customFieldListField = Value
        End Set
    End Property

End Class
End Namespace
Namespace com.netsuite.webservices
''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:common_2018_2.platform.webservices.netsuite.com")>
Public Class TaxDetailsList

    ''' <summary>
    ''' Entries are written by the XmlElement rule on taxDetails, one taxDetails element per entry
    ''' with no wrapper, and a Nothing array writes nothing.
    ''' </summary>
    Private taxDetailsField() As TaxDetails

    ''' <summary>
    ''' Initialized True so an object built by the serializer, or by New, reads as True when the XML
    ''' has no replaceAll attribute.
    ''' </summary>
    Private replaceAllField As Boolean = True

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("taxDetails")>
    Public Property taxDetails() As TaxDetails()
        Get
            ' XmlElementAttribute makes each array entry a repeated sibling element; two entries
            ' produce two taxDetails elements directly inside this list.
            Return Me.taxDetailsField
        End Get
        Set
            Me.taxDetailsField = Value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),
     System.ComponentModel.DefaultValueAttribute(True)>
    Public Property replaceAll() As Boolean
        Get
            ' DefaultValueAttribute(True) makes the serializer omit the attribute when the value
            ' is True. Only replaceAll = False is actually written, and a reader that sees no
            ' attribute falls back to the True initializer.
            Return Me.replaceAllField
        End Get
        Set
            Me.replaceAllField = Value
        End Set
    End Property

End Class

End Namespace
Namespace com.netsuite.webservices
''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:common_2018_2.platform.webservices.netsuite.com")>
Public Class TaxDetails

    ''' <summary>
    ''' String and RecordRef members below are omitted when Nothing; the Double members each pair
    ''' with a Specified flag.
    ''' </summary>
    Private taxDetailsReferenceField As String

    Private lineTypeField As String

    Private lineNameField As String

    ''' <summary>
    ''' Net amount paired with netAmountFieldSpecified; 0 is sent only when the flag is True.
    ''' </summary>
    Private netAmountField As Double

    Private netAmountFieldSpecified As Boolean

    ''' <summary>
    ''' Gross amount keeps its own flag; nothing here computes it from net amount and tax, so any
    ''' relation between them is up to the caller.
    ''' </summary>
    Private grossAmountField As Double

    Private grossAmountFieldSpecified As Boolean

    Private taxTypeField As RecordRef

    Private taxCodeField As RecordRef

    ''' <summary>
    ''' Basis, rate and amount are stored independently; this class does not check that amount
    ''' matches basis times rate.
    ''' </summary>
    Private taxBasisField As Double

    Private taxBasisFieldSpecified As Boolean

    Private taxRateField As Double

    Private taxRateFieldSpecified As Boolean

    Private taxAmountField As Double

    Private taxAmountFieldSpecified As Boolean

    ''' <summary>
    ''' Free-text calculation detail, passed through unchanged.
    ''' </summary>
    Private calcDetailField As String

    '''<remarks/>
    Public Property taxDetailsReference() As String
        Get
            Return Me.taxDetailsReferenceField
        End Get
        Set
            Me.taxDetailsReferenceField = Value
        End Set
    End Property

    '''<remarks/>
    Public Property lineType() As String
        Get
            Return Me.lineTypeField
        End Get
        Set
            Me.lineTypeField = Value
        End Set
    End Property

    '''<remarks/>
    Public Property lineName() As String
        Get
            Return Me.lineNameField
        End Get
        Set
            Me.lineNameField = Value
        End Set
    End Property

    '''<remarks/>
    Public Property netAmount() As Double
        Get
            ' Returns 0 both when the element was absent and when it was 0; netAmountSpecified
            ' tells them apart.
            Return Me.netAmountField
        End Get
        Set
            Me.netAmountField = Value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property netAmountSpecified() As Boolean
        Get
            Return Me.netAmountFieldSpecified
        End Get
        Set
            ' Set True alongside netAmount, or the value is not written.
            Me.netAmountFieldSpecified = Value
        End Set
    End Property

    '''<remarks/>
    Public Property grossAmount() As Double
        Get
            ' Gross amount read back as stored; it is not recomputed from the net and tax fields.
            Return Me.grossAmountField
        End Get
        Set
            Me.grossAmountField = Value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property grossAmountSpecified() As Boolean
        Get
            Return Me.grossAmountFieldSpecified
        End Get
        Set
            Me.grossAmountFieldSpecified = Value
        End Set
    End Property

    '''<remarks/>
    Public Property taxType() As RecordRef
        Get
            Return Me.taxTypeField
        End Get
        Set
            Me.taxTypeField = Value
        End Set
    End Property

    '''<remarks/>
    Public Property taxCode() As RecordRef
        Get
            ' A RecordRef with no Specified flag; Nothing means omitted.
            Return Me.taxCodeField
        End Get
        Set
            Me.taxCodeField = Value
        End Set
    End Property

    '''<remarks/>
    Public Property taxBasis() As Double
        Get
            Return Me.taxBasisField
        End Get
        Set
            ' Stored without any check against taxRate or taxAmount.
            Me.taxBasisField = Value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property taxBasisSpecified() As Boolean
        Get
            Return Me.taxBasisFieldSpecified
        End Get
        Set
            Me.taxBasisFieldSpecified = Value
        End Set
    End Property

    '''<remarks/>
    Public Property taxRate() As Double
        Get
            Return Me.taxRateField
        End Get
        Set
            ' Written only when taxRateSpecified is True.
            Me.taxRateField = Value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property taxRateSpecified() As Boolean
        Get
            Return Me.taxRateFieldSpecified
        End Get
        Set
            Me.taxRateFieldSpecified = Value
        End Set
    End Property

    '''<remarks/>
    Public Property taxAmount() As Double
        Get
            Return Me.taxAmountField
        End Get
        Set
            ' Its own flag below governs output, separately from taxBasis and taxRate.
            Me.taxAmountField = Value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property taxAmountSpecified() As Boolean
        Get
            Return Me.taxAmountFieldSpecified
        End Get
        Set
            Me.taxAmountFieldSpecified = Value
        End Set
    End Property

    '''<remarks/>
    Public Property calcDetail() As String
        Get
            ' Nothing omits the element.
            Return Me.calcDetailField
        End Get
        Set
            Me.calcDetailField = Value
        End Set
    End Property
End Class

End Namespace
Namespace com.netsuite.webservices
''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:purchases_2018_2.transactions.webservices.netsuite.com")>
Public Class VendorCreditExpenseList

    ''' <summary>
    ''' Written without a wrapper: one expense element per array entry directly inside the list
    ''' element.
    ''' </summary>
    Private expenseField() As VendorCreditExpense

    ''' <summary>
    ''' True unless a caller or incoming XML sets False, and written to XML only when False, through
    ''' the DefaultValue rule on replaceAll.
    ''' </summary>
    Private replaceAllField As Boolean = True

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("expense")>
    Public Property expense() As VendorCreditExpense()
        Get
            ' The returned array is the stored reference; adding lines means assigning a new,
            ' larger array, because .NET arrays have a fixed length.
            Return Me.expenseField
        End Get
        Set
            Me.expenseField = Value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),
     System.ComponentModel.DefaultValueAttribute(True)>
    Public Property replaceAll() As Boolean
        Get
            ' Omitted from output while True; only False is written as an attribute.
            Return Me.replaceAllField
        End Get
        Set
            Me.replaceAllField = Value
        End Set
    End Property

End Class

End Namespace
Namespace com.netsuite.webservices
''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:purchases_2018_2.transactions.webservices.netsuite.com")>
Public Class VendorCreditExpense

    ''' <summary>
    ''' Expense line fields follow the same scheme as the item line above: Longs, Doubles, Booleans
    ''' and Dates carry Specified flags, while references and strings are omitted when Nothing.
    ''' </summary>
    Private orderLineField As Long

    ''' <summary>
    ''' False by default, so orderLine is not sent until a caller sets this True.
    ''' </summary>
    Private orderLineFieldSpecified As Boolean

    Private lineField As Long

    Private lineFieldSpecified As Boolean

    ''' <summary>
    ''' Category and account are separate references with no flags; either, both or neither may be
    ''' sent.
    ''' </summary>
    Private categoryField As RecordRef

    Private accountField As RecordRef

    ''' <summary>
    ''' Amount pairs with amountFieldSpecified; a zero amount is only written when the flag is True.
    ''' </summary>
    Private amountField As Double

    Private amountFieldSpecified As Boolean

    Private taxAmountField As Double

    Private taxAmountFieldSpecified As Boolean

    Private taxCodeField As RecordRef

    Private taxRate1Field As Double

    Private taxRate1FieldSpecified As Boolean

    Private taxRate2Field As Double

    Private taxRate2FieldSpecified As Boolean

    Private tax1AmtField As Double

    Private tax1AmtFieldSpecified As Boolean

    Private grossAmtField As Double

    Private grossAmtFieldSpecified As Boolean

    ''' <summary>
    ''' Plain string with no link in this code to any TaxDetails object.
    ''' </summary>
    Private taxDetailsReferenceField As String

    ''' <summary>
    ''' Free-text memo; Nothing omits it.
    ''' </summary>
    Private memoField As String

    Private departmentField As RecordRef

    Private classField As RecordRef

    Private locationField As RecordRef

    Private customerField As RecordRef

    Private isBillableField As Boolean

    Private isBillableFieldSpecified As Boolean

    Private amortizationSchedField As RecordRef

    Private amortizStartDateField As Date

    Private amortizStartDateFieldSpecified As Boolean

    Private amortizationEndDateField As Date

    Private amortizationEndDateFieldSpecified As Boolean

    Private amortizationResidualField As String

    ''' <summary>
    ''' Serialized under a customFieldList wrapper with customField children, skipping Nothing
    ''' entries.
    ''' </summary>
    Private customFieldListField() As CustomFieldRef

    '''<remarks/>
    Public Property orderLine() As Long
        Get
            ' A plain stored value; whether it is sent depends on orderLineSpecified.
            Return Me.orderLineField
        End Get
        Set
            Me.orderLineField = Value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property orderLineSpecified() As Boolean
        Get
            Return Me.orderLineFieldSpecified
        End Get
        Set
            Me.orderLineFieldSpecified = Value
        End Set
    End Property

    '''<remarks/>
    Public Property line() As Long
        Get
            ' Returns 0 when no line element was read; lineSpecified says whether one was present.
            Return Me.lineField
        End Get
        Set
            Me.lineField = Value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property lineSpecified() As Boolean
        Get
            Return Me.lineFieldSpecified
        End Get
        Set
            Me.lineFieldSpecified = Value
        End Set
    End Property

    '''<remarks/>
    Public Property category() As RecordRef
        Get
            Return Me.categoryField
        End Get
        Set
            Me.categoryField = Value
        End Set
    End Property

    '''<remarks/>
    Public Property account() As RecordRef
        Get
            Return Me.accountField
        End Get
        Set
            Me.accountField = Value
        End Set
    End Property

    '''<remarks/>
    Public Property amount() As Double
        Get
            ' Setting the amount does not set amountSpecified; both are needed for it to be
            ' written.
            Return Me.amountField
        End Get
        Set
            Me.amountField = Value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property amountSpecified() As Boolean
        Get
            Return Me.amountFieldSpecified
        End Get
        Set
            Me.amountFieldSpecified = Value
        End Set
    End Property

    '''<remarks/>
    Public Property taxAmount() As Double
        Get
            ' Independent of tax1Amt and grossAmt; none of these Doubles is derived from another
            ' here.
            Return Me.taxAmountField
        End Get
        Set
            Me.taxAmountField = Value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property taxAmountSpecified() As Boolean
        Get
            Return Me.taxAmountFieldSpecified
        End Get
        Set
            Me.taxAmountFieldSpecified = Value
        End Set
    End Property

    '''<remarks/>
    Public Property taxCode() As RecordRef
        Get
            Return Me.taxCodeField
        End Get
        Set
            Me.taxCodeField = Value
        End Set
    End Property

    '''<remarks/>
    Public Property taxRate1() As Double
        Get
            ' The tax-rate pair shares one pattern: each needs its own Specified flag True before
            ' it is written.
            Return Me.taxRate1Field
        End Get
        Set
            Me.taxRate1Field = Value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property taxRate1Specified() As Boolean
        Get
            Return Me.taxRate1FieldSpecified
        End Get
        Set
            Me.taxRate1FieldSpecified = Value
        End Set
    End Property

    '''<remarks/>
    Public Property taxRate2() As Double
        Get
            Return Me.taxRate2Field
        End Get
        Set
            Me.taxRate2Field = Value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property taxRate2Specified() As Boolean
        Get
            Return Me.taxRate2FieldSpecified
        End Get
        Set
            Me.taxRate2FieldSpecified = Value
        End Set
    End Property

    '''<remarks/>
    Public Property tax1Amt() As Double
        Get
            Return Me.tax1AmtField
        End Get
        Set
            Me.tax1AmtField = Value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property tax1AmtSpecified() As Boolean
        Get
            Return Me.tax1AmtFieldSpecified
        End Get
        Set
            Me.tax1AmtFieldSpecified = Value
        End Set
    End Property

    '''<remarks/>
    Public Property grossAmt() As Double
        Get
            ' Gross amount is stored as given, never computed from amount plus tax.
            Return Me.grossAmtField
        End Get
        Set
            Me.grossAmtField = Value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property grossAmtSpecified() As Boolean
        Get
            Return Me.grossAmtFieldSpecified
        End Get
        Set
            Me.grossAmtFieldSpecified = Value
        End Set
    End Property

    '''<remarks/>
    Public Property taxDetailsReference() As String
        Get
            Return Me.taxDetailsReferenceField
        End Get
        Set
            Me.taxDetailsReferenceField = Value
        End Set
    End Property

    '''<remarks/>
    Public Property memo() As String
        Get
            Return Me.memoField
        End Get
        Set
            Me.memoField = Value
        End Set
    End Property

    '''<remarks/>
    Public Property department() As RecordRef
        Get
            Return Me.departmentField
        End Get
        Set
            Me.departmentField = Value
        End Set
    End Property

    '''<remarks/>
    Public Property [class]() As RecordRef
        Get
            ' Bracketed because Class is a Visual Basic keyword; the XML element name stays class.
            Return Me.classField
        End Get
        Set
            Me.classField = Value
        End Set
    End Property

    '''<remarks/>
    Public Property location() As RecordRef
        Get
            Return Me.locationField
        End Get
        Set
            Me.locationField = Value
        End Set
    End Property

    '''<remarks/>
    Public Property customer() As RecordRef
        Get
            Return Me.customerField
        End Get
        Set
            Me.customerField = Value
        End Set
    End Property

    '''<remarks/>
    Public Property isBillable() As Boolean
        Get
            ' Sent only when isBillableSpecified is True, so an explicit False needs the flag too.
            Return Me.isBillableField
        End Get
        Set
            Me.isBillableField = Value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property isBillableSpecified() As Boolean
        Get
            Return Me.isBillableFieldSpecified
        End Get
        Set
            Me.isBillableFieldSpecified = Value
        End Set
    End Property

    '''<remarks/>
    Public Property amortizationSched() As RecordRef
        Get
            Return Me.amortizationSchedField
        End Get
        Set
            Me.amortizationSchedField = Value
        End Set
    End Property

    '''<remarks/>
    Public Property amortizStartDate() As Date
        Get
            ' Default Date values are left out only because the Specified flag starts False; set
            ' the flag when assigning a real date.
            Return Me.amortizStartDateField
        End Get
        Set
            Me.amortizStartDateField = Value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property amortizStartDateSpecified() As Boolean
        Get
            Return Me.amortizStartDateFieldSpecified
        End Get
        Set
            Me.amortizStartDateFieldSpecified = Value
        End Set
    End Property

    '''<remarks/>
    Public Property amortizationEndDate() As Date
        Get
            ' No check is made that the end date follows the start date.
            Return Me.amortizationEndDateField
        End Get
        Set
            Me.amortizationEndDateField = Value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property amortizationEndDateSpecified() As Boolean
        Get
            Return Me.amortizationEndDateFieldSpecified
        End Get
        Set
            Me.amortizationEndDateFieldSpecified = Value
        End Set
    End Property

    '''<remarks/>
    Public Property amortizationResidual() As String
        Get
            ' Text value sent unparsed.
            Return Me.amortizationResidualField
        End Get
        Set
            Me.amortizationResidualField = Value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("customField", Namespace:="urn:core_2018_2.platform.webservices.netsuite.com", IsNullable:=False)>
    Public Property customFieldList() As CustomFieldRef()
        Get
            ' Same reference-sharing and Nothing-skipping behavior as the customFieldList on the
            ' item line.
            Return Me.customFieldListField
        End Get
        Set
            Me.customFieldListField = Value
        End Set
    End Property
End Class
End Namespace
Namespace com.netsuite.webservices
''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:purchases_2018_2.transactions.webservices.netsuite.com")>
Public Class VendorCreditItemList

    ''' <summary>
    ''' Each entry becomes one item element with no wrapper.
    ''' </summary>
    Private itemField() As VendorCreditItem

    ''' <summary>
    ''' Starts True so a missing replaceAll attribute reads back as True.
    ''' </summary>
    Private replaceAllField As Boolean = True

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("item")>
    Public Property item() As VendorCreditItem()
        Get
            ' Repeated item elements are written directly under the list element, and a Nothing
            ' array writes none.
            Return Me.itemField
        End Get
        Set
            Me.itemField = Value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),
     System.ComponentModel.DefaultValueAttribute(True)>
    Public Property replaceAll() As Boolean
        Get
            ' DefaultValueAttribute(True) leaves the attribute out while True, so only replaceAll
            ' = False appears in the XML.
            Return Me.replaceAllField
        End Get
        Set
            Me.replaceAllField = Value
        End Set
    End Property

End Class

End Namespace
