' Plain data classes that XmlSerializer maps to and from XML for an item receipt and a landed-cost
' record, with no logic beyond storing values. Every property only reads or writes its backing
' field, so the XML's shape comes entirely from the attributes. ItemReceipt holds the item,
' expense and landed-cost list wrappers. Each wrapper holds an array of line objects plus a
' replaceAll flag written as an XML attribute, and LandedCost holds a single LandedCostDataList.
' Value-typed members are paired with a Boolean ...Specified property that the serializer checks
' before writing the element, so callers must set both halves of each pair.
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace com.netsuite.webservices
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:purchases_2018_2.transactions.webservices.netsuite.com")>  _
    Partial Public Class ItemReceipt
        Inherits Record
        
        ''' <summary>
        ''' Date is a value type and cannot be Nothing, so on its own it cannot tell whether a
        ''' creation date was supplied; createdDateFieldSpecified carries that answer.
        ''' </summary>
        Private createdDateField As Date
        
        ''' <summary>
        ''' When False, XmlSerializer leaves the createdDate element out even if createdDateField
        ''' holds a date; when reading XML, the serializer sets it True for each createdDate element
        ''' it finds.
        ''' </summary>
        Private createdDateFieldSpecified As Boolean
        
        ''' <summary>
        ''' Same value-plus-flag pairing as createdDate: lastModifiedDateFieldSpecified decides
        ''' whether this date is written at all.
        ''' </summary>
        Private lastModifiedDateField As Date
        
        Private lastModifiedDateFieldSpecified As Boolean
        
        ''' <summary>
        ''' Reference-typed members such as this RecordRef need no Specified flag, because leaving
        ''' them Nothing is enough for the serializer to omit the element.
        ''' </summary>
        Private customFormField As RecordRef
        
        ''' <summary>
        ''' Double defaults to 0, which is also a legal rate, so only the companion flag separates a
        ''' deliberate zero from no rate at all.
        ''' </summary>
        Private exchangeRateField As Double
        
        Private exchangeRateFieldSpecified As Boolean
        
        Private entityField As RecordRef
        
        Private currencyNameField As String
        
        Private subsidiaryField As RecordRef
        
        Private createdFromField As RecordRef
        
        ''' <summary>
        ''' tranDate follows the same pairing; the default Date value is written only if
        ''' tranDateFieldSpecified is True.
        ''' </summary>
        Private tranDateField As Date
        
        Private tranDateFieldSpecified As Boolean
        
        Private partnerField As RecordRef
        
        Private postingPeriodField As RecordRef
        
        Private tranIdField As String
        
        Private inboundShipmentField As RecordRef
        
        Private memoField As String
        
        Private itemFulfillmentField As RecordRef
        
        Private currencyField As RecordRef
        
        ''' <summary>
        ''' An enum is a value type that starts at its zero value, so without
        ''' landedCostMethodFieldSpecified that default could not be told apart from a deliberate
        ''' choice.
        ''' </summary>
        Private landedCostMethodField As LandedCostMethod
        
        Private landedCostMethodFieldSpecified As Boolean
        
        ''' <summary>
        ''' A Boolean with its flag gives three states: not sent (flag False), sent as false, and
        ''' sent as true.
        ''' </summary>
        Private landedCostPerLineField As Boolean
        
        Private landedCostPerLineFieldSpecified As Boolean
        
        ''' <summary>
        ''' The item, expense and landed-cost lists are separate wrapper objects; Nothing omits the
        ''' whole list element, while an instance serializes its array together with its replaceAll
        ''' attribute.
        ''' </summary>
        Private itemListField As ItemReceiptItemList
        
        Private expenseListField As ItemReceiptExpenseList
        
        Private landedCostsListField As PurchLandedCostList
        
        Private accountingBookDetailListField As AccountingBookDetailList
        
        ''' <summary>
        ''' Custom-field values are serialized inside one customFieldList wrapper element, with one
        ''' customField child per array entry, in the core namespace rather than this type's
        ''' namespace.
        ''' </summary>
        Private customFieldListField() As CustomFieldRef
        
        ''' <summary>
        ''' internalId and externalId are written as XML attributes on the record's own element, not
        ''' as child elements, because of the XmlAttribute markers on their properties.
        ''' </summary>
        Private internalIdField As String
        
        Private externalIdField As String
        
        '''<remarks/>
        Public Property createdDate() As Date
            Get
                Return Me.createdDateField
            End Get
            Set
                ' Assigning here does not touch createdDateFieldSpecified; callers must also set
                ' createdDateSpecified to True, or the value stays out of the XML.
                Me.createdDateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property createdDateSpecified() As Boolean
            Get
                ' XmlIgnore keeps the flag itself out of the XML, while the serializer still finds
                ' it by its name and uses it to decide about createdDate.
                Return Me.createdDateFieldSpecified
            End Get
            Set
                Me.createdDateFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property lastModifiedDate() As Date
            Get
                Return Me.lastModifiedDateField
            End Get
            Set
                ' As with createdDate, setting a value here does not mark it as specified.
                Me.lastModifiedDateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property lastModifiedDateSpecified() As Boolean
            Get
                Return Me.lastModifiedDateFieldSpecified
            End Get
            Set
                Me.lastModifiedDateFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property customForm() As RecordRef
            Get
                Return Me.customFormField
            End Get
            Set
                Me.customFormField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property exchangeRate() As Double
            Get
                Return Me.exchangeRateField
            End Get
            Set
                ' For example, if exchangeRate is set to 1.25 while exchangeRateSpecified stays
                ' False, no exchangeRate element is produced and the rate never leaves this
                ' object.
                Me.exchangeRateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property exchangeRateSpecified() As Boolean
            Get
                Return Me.exchangeRateFieldSpecified
            End Get
            Set
                ' Setting this True with exchangeRate still at 0 sends an explicit zero rate
                ' rather than omitting it.
                Me.exchangeRateFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property entity() As RecordRef
            Get
                Return Me.entityField
            End Get
            Set
                Me.entityField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property currencyName() As String
            Get
                Return Me.currencyNameField
            End Get
            Set
                Me.currencyNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property subsidiary() As RecordRef
            Get
                Return Me.subsidiaryField
            End Get
            Set
                Me.subsidiaryField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property createdFrom() As RecordRef
            Get
                Return Me.createdFromField
            End Get
            Set
                Me.createdFromField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property tranDate() As Date
            Get
                Return Me.tranDateField
            End Get
            Set
                ' Set tranDateSpecified alongside this, or the transaction date is dropped from
                ' the outgoing XML.
                Me.tranDateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property tranDateSpecified() As Boolean
            Get
                Return Me.tranDateFieldSpecified
            End Get
            Set
                Me.tranDateFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property partner() As RecordRef
            Get
                Return Me.partnerField
            End Get
            Set
                Me.partnerField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property postingPeriod() As RecordRef
            Get
                Return Me.postingPeriodField
            End Get
            Set
                Me.postingPeriodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property tranId() As String
            Get
                Return Me.tranIdField
            End Get
            Set
                Me.tranIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property inboundShipment() As RecordRef
            Get
                Return Me.inboundShipmentField
            End Get
            Set
                Me.inboundShipmentField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property memo() As String
            Get
                Return Me.memoField
            End Get
            Set
                Me.memoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property itemFulfillment() As RecordRef
            Get
                Return Me.itemFulfillmentField
            End Get
            Set
                Me.itemFulfillmentField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property currency() As RecordRef
            Get
                Return Me.currencyField
            End Get
            Set
                Me.currencyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property landedCostMethod() As LandedCostMethod
            Get
                Return Me.landedCostMethodField
            End Get
            Set
                ' Remember to set landedCostMethodSpecified too; otherwise the chosen method is
                ' not written.
                Me.landedCostMethodField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property landedCostMethodSpecified() As Boolean
            Get
                Return Me.landedCostMethodFieldSpecified
            End Get
            Set
                Me.landedCostMethodFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property landedCostPerLine() As Boolean
            Get
                Return Me.landedCostPerLineField
            End Get
            Set
                ' Setting False here with landedCostPerLineSpecified True sends an explicit false;
                ' leaving the flag False sends nothing, whatever this field holds.
                Me.landedCostPerLineField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property landedCostPerLineSpecified() As Boolean
            Get
                Return Me.landedCostPerLineFieldSpecified
            End Get
            Set
                Me.landedCostPerLineFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property itemList() As ItemReceiptItemList
            Get
                Return Me.itemListField
            End Get
            Set
                ' Replacing the list object here also replaces its replaceAll setting, because
                ' that flag lives on the ItemReceiptItemList instance, not on ItemReceipt.
                Me.itemListField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property expenseList() As ItemReceiptExpenseList
            Get
                Return Me.expenseListField
            End Get
            Set
                Me.expenseListField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property landedCostsList() As PurchLandedCostList
            Get
                Return Me.landedCostsListField
            End Get
            Set
                ' Assigning Nothing removes the whole landedCostsList element from the output,
                ' along with its replaceAll attribute.
                Me.landedCostsListField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property accountingBookDetailList() As AccountingBookDetailList
            Get
                Return Me.accountingBookDetailListField
            End Get
            Set
                Me.accountingBookDetailListField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("customField", Namespace:="urn:core_2018_2.platform.webservices.netsuite.com", IsNullable:=false)>  _
        Public Property customFieldList() As CustomFieldRef()
            Get
                Return Me.customFieldListField
            End Get
            Set
                ' The array reference is stored as given, so later changes the caller makes to its
                ' elements show up in what gets serialized.
                Me.customFieldListField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property internalId() As String
            Get
                Return Me.internalIdField
            End Get
            Set
                ' Nothing leaves the internalId attribute off the element entirely.
                Me.internalIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property externalId() As String
            Get
                Return Me.externalIdField
            End Get
            Set
                Me.externalIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:purchases_2018_2.transactions.webservices.netsuite.com")>  _
    Partial Public Class ItemReceiptItemList
        
        ''' <summary>
        ''' XmlElement on the property below flattens this array: each ItemReceiptItem appears as
        ''' its own item element directly under the list element, with no extra wrapper.
        ''' </summary>
        Private itemField() As ItemReceiptItem
        
        ''' <summary>
        ''' Starts True to match DefaultValue(true) on the property, so a fresh list does not write
        ''' the replaceAll attribute at all; it appears in the XML only after it is set to False.
        ''' </summary>
        Private replaceAllField As Boolean = true
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("item")>  _
        Public Property item() As ItemReceiptItem()
            Get
                Return Me.itemField
            End Get
            Set
                Me.itemField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute(true)>  _
        Public Property replaceAll() As Boolean
            Get
                Return Me.replaceAllField
            End Get
            Set
                ' Setting True again restores the default state, in which the attribute is omitted
                ' rather than written as true.
                Me.replaceAllField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class LandedCost
        Inherits Record
        
        ''' <summary>
        ''' LandedCost adds only this one list to what it inherits from Record; leaving it Nothing
        ''' omits the landedCostDataList element.
        ''' </summary>
        Private landedCostDataListField As LandedCostDataList
        
        '''<remarks/>
        Public Property landedCostDataList() As LandedCostDataList
            Get
                Return Me.landedCostDataListField
            End Get
            Set
                Me.landedCostDataListField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class LandedCostDataList
        
        ''' <summary>
        ''' Each LandedCostData becomes a separate landedCostData element directly inside the list
        ''' element, because XmlElement on the property flattens the array.
        ''' </summary>
        Private landedCostDataField() As LandedCostData
        
        ''' <summary>
        ''' Unlike the item, expense and landed-cost summary lists, this one starts False with
        ''' DefaultValue(false), so the attribute is omitted by default and written only when set to
        ''' True.
        ''' </summary>
        Private replaceAllField As Boolean = false
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("landedCostData")>  _
        Public Property landedCostData() As LandedCostData()
            Get
                Return Me.landedCostDataField
            End Get
            Set
                Me.landedCostDataField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute(false)>  _
        Public Property replaceAll() As Boolean
            Get
                Return Me.replaceAllField
            End Get
            Set
                ' Because the default here is False, setting True is the only way to get a
                ' replaceAll attribute into this list's XML.
                Me.replaceAllField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class LandedCostData
        
        ''' <summary>
        ''' A cost category reference may be Nothing, in which case the element is simply omitted
        ''' from this line.
        ''' </summary>
        Private costCategoryField As RecordRef
        
        ''' <summary>
        ''' For example, an amount of 12.5 is sent only when amountFieldSpecified is True; with the
        ''' flag False, the line goes out without any amount element.
        ''' </summary>
        Private amountField As Double
        
        Private amountFieldSpecified As Boolean
        
        '''<remarks/>
        Public Property costCategory() As RecordRef
            Get
                Return Me.costCategoryField
            End Get
            Set
                Me.costCategoryField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property amount() As Double
            Get
                Return Me.amountField
            End Get
            Set
                ' Setting amount leaves amountSpecified unchanged, so both must be set for a value
                ' to be sent.
                Me.amountField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property amountSpecified() As Boolean
            Get
                Return Me.amountFieldSpecified
            End Get
            Set
                Me.amountFieldSpecified = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:purchases_2018_2.transactions.webservices.netsuite.com")>  _
    Partial Public Class ItemReceiptExpenseList
        
        ''' <summary>
        ''' Each ItemReceiptExpense is written as an expense element directly under the list
        ''' element, since the property's XmlElement marker removes any inner wrapper.
        ''' </summary>
        Private expenseField() As ItemReceiptExpense
        
        ''' <summary>
        ''' Defaults True with a matching DefaultValue, so as with the item list the attribute is
        ''' written only when set to False.
        ''' </summary>
        Private replaceAllField As Boolean = true
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("expense")>  _
        Public Property expense() As ItemReceiptExpense()
            Get
                Return Me.expenseField
            End Get
            Set
                Me.expenseField = value
            End Set
        End Property
        
        '''<remarks/>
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
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:purchases_2018_2.transactions.webservices.netsuite.com")>  _
    Partial Public Class ItemReceiptExpense
        
        ''' <summary>
        ''' markReceived uses the Boolean-plus-flag pattern, so an explicit false and an absent
        ''' value are distinct states.
        ''' </summary>
        Private markReceivedField As Boolean
        
        Private markReceivedFieldSpecified As Boolean
        
        ''' <summary>
        ''' orderLine and line are Long values that default to 0, so their Specified flags decide
        ''' whether 0 is sent as a real line number or left out.
        ''' </summary>
        Private orderLineField As Long
        
        Private orderLineFieldSpecified As Boolean
        
        Private lineField As Long
        
        Private lineFieldSpecified As Boolean
        
        ''' <summary>
        ''' account is a plain String here rather than a RecordRef, so it is written as text content
        ''' and is omitted when Nothing.
        ''' </summary>
        Private accountField As String
        
        Private memoField As String
        
        ''' <summary>
        ''' The same amount-and-flag pairing as LandedCostData, so a zero amount is sent only when
        ''' amountFieldSpecified is True.
        ''' </summary>
        Private amountField As Double
        
        Private amountFieldSpecified As Boolean
        
        ''' <summary>
        ''' The per-expense custom fields serialize like the record-level list, as customField
        ''' children in the core namespace.
        ''' </summary>
        Private customFieldListField() As CustomFieldRef
        
        '''<remarks/>
        Public Property markReceived() As Boolean
            Get
                Return Me.markReceivedField
            End Get
            Set
                Me.markReceivedField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property markReceivedSpecified() As Boolean
            Get
                Return Me.markReceivedFieldSpecified
            End Get
            Set
                Me.markReceivedFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property orderLine() As Long
            Get
                Return Me.orderLineField
            End Get
            Set
                Me.orderLineField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property orderLineSpecified() As Boolean
            Get
                Return Me.orderLineFieldSpecified
            End Get
            Set
                Me.orderLineFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property line() As Long
            Get
                Return Me.lineField
            End Get
            Set
                Me.lineField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property lineSpecified() As Boolean
            Get
                Return Me.lineFieldSpecified
            End Get
            Set
                Me.lineFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property account() As String
            Get
                Return Me.accountField
            End Get
            Set
                Me.accountField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property memo() As String
            Get
                Return Me.memoField
            End Get
            Set
                Me.memoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property amount() As Double
            Get
                Return Me.amountField
            End Get
            Set
                Me.amountField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property amountSpecified() As Boolean
            Get
                Return Me.amountFieldSpecified
            End Get
            Set
                Me.amountFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("customField", Namespace:="urn:core_2018_2.platform.webservices.netsuite.com", IsNullable:=false)>  _
        Public Property customFieldList() As CustomFieldRef()
            Get
                Return Me.customFieldListField
            End Get
            Set
                ' Assigning Nothing drops this expense's customFieldList element altogether.
                Me.customFieldListField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:purchases_2018_2.transactions.webservices.netsuite.com")>  _
    Partial Public Class PurchLandedCostList
        
        ''' <summary>
        ''' The landedCost elements hold LandedCostSummary objects typed in the common namespace,
        ''' while this list type sits in the purchases namespace.
        ''' </summary>
        Private landedCostField() As LandedCostSummary
        
        ''' <summary>
        ''' Starts True, matching DefaultValue(true), so the replaceAll attribute is written only
        ''' after it is changed to False.
        ''' </summary>
        Private replaceAllField As Boolean = true
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("landedCost")>  _
        Public Property landedCost() As LandedCostSummary()
            Get
                Return Me.landedCostField
            End Get
            Set
                Me.landedCostField = value
            End Set
        End Property
        
        '''<remarks/>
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
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class LandedCostSummary
        
        ''' <summary>
        ''' The category and transaction references may each be Nothing, which omits their elements
        ''' from the summary.
        ''' </summary>
        Private categoryField As RecordRef
        
        Private amountField As Double
        
        Private amountFieldSpecified As Boolean
        
        ''' <summary>
        ''' source is an enum with a Specified flag; its zero default is sent only when
        ''' sourceFieldSpecified is True.
        ''' </summary>
        Private sourceField As LandedCostSource
        
        Private sourceFieldSpecified As Boolean
        
        Private transactionField As RecordRef
        
        '''<remarks/>
        Public Property category() As RecordRef
            Get
                Return Me.categoryField
            End Get
            Set
                Me.categoryField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property amount() As Double
            Get
                Return Me.amountField
            End Get
            Set
                Me.amountField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property amountSpecified() As Boolean
            Get
                Return Me.amountFieldSpecified
            End Get
            Set
                Me.amountFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property source() As LandedCostSource
            Get
                Return Me.sourceField
            End Get
            Set
                ' Set sourceSpecified too, or the assigned source is not written.
                Me.sourceField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property sourceSpecified() As Boolean
            Get
                Return Me.sourceFieldSpecified
            End Get
            Set
                Me.sourceFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property transaction() As RecordRef
            Get
                Return Me.transactionField
            End Get
            Set
                ' The transaction reference is stored as given and written only when it is not
                ' Nothing.
                Me.transactionField = value
            End Set
        End Property
    End Class
    
End Namespace
