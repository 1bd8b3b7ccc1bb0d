' Defines plain data classes that the .NET XmlSerializer writes to and reads from SOAP XML: a
' contact's address book entries, and a bank deposit with its payment, other and cash-back lines.
' No class holds logic. Each property only reads or writes its private backing field, so the XML
' shape comes entirely from the serialization attributes. A Deposit reaches its line items through
' wrapper list classes, and each wrapper pairs an item array with a replaceAll flag;
' ContactAddressbookList wraps ContactAddressbook entries the same way. Most value-typed members
' have an XmlIgnore'd Specified flag, and the caller must set that flag to True or the value is
' left out of the XML.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.netsuite.webservices
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:relationships_2018_2.lists.webservices.netsuite.com")>  _
    Public Class ContactAddressbookList
        
        ''' <summary>
        ''' Because the property carries XmlElementAttribute("addressbook"), each entry is written
        ''' as a repeated addressbook element directly inside the list element, with no extra
        ''' wrapper. A Nothing array writes no addressbook elements, and neither does an empty one.
        ''' </summary>
        Private addressbookField() As ContactAddressbook
        
        ''' <summary>
        ''' Starts as True to match DefaultValueAttribute(true) on replaceAll. XmlSerializer omits
        ''' an attribute whose value equals its declared default, so only False ever appears in the
        ''' output. When the attribute is absent on reading, this initializer leaves the value at
        ''' True, so an omitted True round-trips as True.
        ''' </summary>
        Private replaceAllField As Boolean = true
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("addressbook")>  _
        Public Property addressbook() As ContactAddressbook()
            Get
                ' Returns the stored array reference itself, so changing an element through the
                ' returned array also changes this list's contents.
                Return Me.addressbookField
            End Get
            Set
                Me.addressbookField = value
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
                ' Setting False is the only way to make the replaceAll attribute appear in the
                ' serialized XML, because True is the declared default and is omitted.
                Me.replaceAllField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:relationships_2018_2.lists.webservices.netsuite.com")>  _
    Public Class ContactAddressbook
        
        ''' <summary>
        ''' A Boolean cannot be Nothing, so on its own an unset defaultShipping looks the same as
        ''' False. The serializer writes defaultShipping only when defaultShippingFieldSpecified is
        ''' True.
        ''' </summary>
        Private defaultShippingField As Boolean
        
        ''' <summary>
        ''' Follows the XmlSerializer Specified naming rule for defaultShipping. When True, the
        ''' element is written. After reading, it is True when the element was present. Example:
        ''' defaultShipping = True with this flag left False sends no defaultShipping element at
        ''' all.
        ''' </summary>
        Private defaultShippingFieldSpecified As Boolean
        
        ''' <summary>
        ''' Pairs with defaultBillingFieldSpecified in the same way as defaultShipping, so both must
        ''' be set for the value to be sent.
        ''' </summary>
        Private defaultBillingField As Boolean
        
        Private defaultBillingFieldSpecified As Boolean
        
        ''' <summary>
        ''' Reference-typed members such as label, addressbookAddress and internalId need no
        ''' Specified flag, because a Nothing value is simply left out of the XML.
        ''' </summary>
        Private labelField As String
        
        ''' <summary>
        ''' Serialized as a nested element whose content is laid out by the Address class.
        ''' </summary>
        Private addressbookAddressField As Address
        
        ''' <summary>
        ''' This internalId has no XmlAttributeAttribute, unlike the one on Deposit, so it is
        ''' written as a child element rather than as an attribute.
        ''' </summary>
        Private internalIdField As String
        
        '''<remarks/>
        Public Property defaultShipping() As Boolean
            Get
                Return Me.defaultShippingField
            End Get
            Set
                Me.defaultShippingField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property defaultShippingSpecified() As Boolean
            Get
                Return Me.defaultShippingFieldSpecified
            End Get
            Set
                ' The XmlIgnoreAttribute keeps this flag itself out of the XML; it only decides
                ' whether defaultShipping is emitted.
                Me.defaultShippingFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property defaultBilling() As Boolean
            Get
                Return Me.defaultBillingField
            End Get
            Set
                Me.defaultBillingField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property defaultBillingSpecified() As Boolean
            Get
                Return Me.defaultBillingFieldSpecified
            End Get
            Set
                ' Set this together with defaultBilling. Assigning defaultBilling alone does not
                ' change this flag, so that value would not be sent.
                Me.defaultBillingFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property label() As String
            Get
                Return Me.labelField
            End Get
            Set
                Me.labelField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property addressbookAddress() As Address
            Get
                Return Me.addressbookAddressField
            End Get
            Set
                Me.addressbookAddressField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property internalId() As String
            Get
                Return Me.internalIdField
            End Get
            Set
                Me.internalIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:bank_2018_2.transactions.webservices.netsuite.com")>  _
    Public Class Deposit
        Inherits Record
        
        ''' <summary>
        ''' DateTime is a value type whose unset value is DateTime.MinValue, so
        ''' createdDateFieldSpecified decides whether this field is written. Deposit and its line
        ''' classes are typed in the bank transactions XML namespace, which differs from the
        ''' relationships namespace of the address book classes.
        ''' </summary>
        Private createdDateField As System.DateTime
        
        ''' <summary>
        ''' After deserialization, this is True only if a createdDate element was read. A caller can
        ''' use it to tell a real date from the MinValue default.
        ''' </summary>
        Private createdDateFieldSpecified As Boolean
        
        Private lastModifiedDateField As System.DateTime
        
        ''' <summary>
        ''' Same pairing as createdDate. Without the flag set, an assigned lastModifiedDate is not
        ''' sent.
        ''' </summary>
        Private lastModifiedDateFieldSpecified As Boolean
        
        ''' <summary>
        ''' The RecordRef members customForm, account, postingPeriod, subsidiary, department, class
        ''' and location each reference another record. Any left as Nothing is omitted from the XML.
        ''' </summary>
        Private customFormField As RecordRef
        
        Private currencyNameField As String
        
        Private tranIdField As String
        
        Private accountField As RecordRef
        
        ''' <summary>
        ''' A Double, so zero and unset cannot be told apart without totalFieldSpecified. Example:
        ''' total = 250.75 with totalSpecified False is omitted entirely, while total = 0 with
        ''' totalSpecified True is written as a total element holding 0.
        ''' </summary>
        Private totalField As Double
        
        ''' <summary>
        ''' Must be set to True by the caller whenever total should be sent; the total setter does
        ''' not set it automatically.
        ''' </summary>
        Private totalFieldSpecified As Boolean
        
        Private exchangeRateField As Double
        
        ''' <summary>
        ''' Controls whether exchangeRate is emitted. An exchangeRate of 1.5 with this flag False
        ''' never reaches the XML.
        ''' </summary>
        Private exchangeRateFieldSpecified As Boolean
        
        Private tranDateField As System.DateTime
        
        ''' <summary>
        ''' Pairs with tranDate the same way as createdDateFieldSpecified pairs with createdDate.
        ''' </summary>
        Private tranDateFieldSpecified As Boolean
        
        Private postingPeriodField As RecordRef
        
        Private memoField As String
        
        Private toBePrintedField As Boolean
        
        ''' <summary>
        ''' Lets toBePrinted = False be sent explicitly. Leaving this flag False omits the element
        ''' whatever toBePrinted holds.
        ''' </summary>
        Private toBePrintedFieldSpecified As Boolean
        
        Private subsidiaryField As RecordRef
        
        Private departmentField As RecordRef
        
        ''' <summary>
        ''' Backs the property [class]. The brackets escape the Visual Basic keyword Class, and the
        ''' XML element name comes out as class.
        ''' </summary>
        Private classField As RecordRef
        
        Private locationField As RecordRef
        
        ''' <summary>
        ''' Each of the three line lists is a wrapper object holding an item array plus its own
        ''' replaceAll flag. Leaving one as Nothing omits that whole list element.
        ''' </summary>
        Private paymentListField As DepositPaymentList
        
        Private otherListField As DepositOtherList
        
        Private cashBackListField As DepositCashBackList
        
        ''' <summary>
        ''' Serialized as a nested element laid out by AccountingBookDetailList.
        ''' </summary>
        Private accountingBookDetailListField As AccountingBookDetailList
        
        ''' <summary>
        ''' Held as a bare array, not through a wrapper class. XmlArrayItemAttribute makes the
        ''' serializer write a customFieldList element containing one customField element per entry.
        ''' Those item elements are in the core platform namespace, not the bank namespace.
        ''' </summary>
        Private customFieldListField() As CustomFieldRef
        
        ''' <summary>
        ''' Written as an XML attribute on the deposit element, because of XmlAttributeAttribute.
        ''' Nothing leaves the attribute out.
        ''' </summary>
        Private internalIdField As String
        
        ''' <summary>
        ''' Also an attribute on the deposit element. It can be set alongside internalId or instead
        ''' of it, and each is omitted when Nothing.
        ''' </summary>
        Private externalIdField As String
        
        '''<remarks/>
        Public Property createdDate() As System.DateTime
            Get
                Return Me.createdDateField
            End Get
            Set
                Me.createdDateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property createdDateSpecified() As Boolean
            Get
                Return Me.createdDateFieldSpecified
            End Get
            Set
                ' Set True together with createdDate; the two setters are independent and neither
                ' updates the other.
                Me.createdDateFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property lastModifiedDate() As System.DateTime
            Get
                Return Me.lastModifiedDateField
            End Get
            Set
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
        Public Property currencyName() As String
            Get
                Return Me.currencyNameField
            End Get
            Set
                Me.currencyNameField = value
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
        Public Property account() As RecordRef
            Get
                Return Me.accountField
            End Get
            Set
                Me.accountField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property total() As Double
            Get
                Return Me.totalField
            End Get
            Set
                Me.totalField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property totalSpecified() As Boolean
            Get
                ' Read this after deserialization to learn whether a total was actually present,
                ' since total alone shows 0 for both a zero and a missing value.
                Return Me.totalFieldSpecified
            End Get
            Set
                Me.totalFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property exchangeRate() As Double
            Get
                Return Me.exchangeRateField
            End Get
            Set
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
                Me.exchangeRateFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property tranDate() As System.DateTime
            Get
                Return Me.tranDateField
            End Get
            Set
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
        Public Property postingPeriod() As RecordRef
            Get
                Return Me.postingPeriodField
            End Get
            Set
                Me.postingPeriodField = value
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
        Public Property toBePrinted() As Boolean
            Get
                Return Me.toBePrintedField
            End Get
            Set
                Me.toBePrintedField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property toBePrintedSpecified() As Boolean
            Get
                Return Me.toBePrintedFieldSpecified
            End Get
            Set
                Me.toBePrintedFieldSpecified = value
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
        Public Property department() As RecordRef
            Get
                Return Me.departmentField
            End Get
            Set
                Me.departmentField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property [class]() As RecordRef
            Get
                ' The bracketed name lets callers write deposit.[class]; the serialized element
                ' name stays class.
                Return Me.classField
            End Get
            Set
                Me.classField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property location() As RecordRef
            Get
                Return Me.locationField
            End Get
            Set
                Me.locationField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property paymentList() As DepositPaymentList
            Get
                Return Me.paymentListField
            End Get
            Set
                Me.paymentListField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property otherList() As DepositOtherList
            Get
                Return Me.otherListField
            End Get
            Set
                Me.otherListField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property cashBackList() As DepositCashBackList
            Get
                Return Me.cashBackListField
            End Get
            Set
                Me.cashBackListField = value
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
        <System.Xml.Serialization.XmlArrayItemAttribute("customField", [Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com", IsNullable:=false)>  _
        Public Property customFieldList() As CustomFieldRef()
            Get
                ' Returns the same array instance, so callers that edit its elements edit this
                ' deposit's custom fields directly.
                Return Me.customFieldListField
            End Get
            Set
                Me.customFieldListField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property internalId() As String
            Get
                ' Because it is an attribute, this value travels on the deposit element's start
                ' tag, unlike the child-element internalId of ContactAddressbook.
                Return Me.internalIdField
            End Get
            Set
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
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:bank_2018_2.transactions.webservices.netsuite.com")>  _
    Public Class DepositPaymentList
        
        ''' <summary>
        ''' Each DepositPayment is written as a repeated depositPayment element directly inside the
        ''' list element. A Nothing or empty array writes none.
        ''' </summary>
        Private depositPaymentField() As DepositPayment
        
        ''' <summary>
        ''' Initialized to True to match DefaultValueAttribute(true), so the attribute is written
        ''' only when set to False and reads back as True when absent.
        ''' </summary>
        Private replaceAllField As Boolean = true
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("depositPayment")>  _
        Public Property depositPayment() As DepositPayment()
            Get
                Return Me.depositPaymentField
            End Get
            Set
                Me.depositPaymentField = value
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
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:bank_2018_2.transactions.webservices.netsuite.com")>  _
    Public Class DepositOtherList
        
        ''' <summary>
        ''' Each DepositOther is written as a repeated depositOther element with no wrapper. Nothing
        ''' writes no such elements.
        ''' </summary>
        Private depositOtherField() As DepositOther
        
        ''' <summary>
        ''' Same default rule as the other list wrappers: only False is emitted, and a missing
        ''' attribute leaves True.
        ''' </summary>
        Private replaceAllField As Boolean = true
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("depositOther")>  _
        Public Property depositOther() As DepositOther()
            Get
                Return Me.depositOtherField
            End Get
            Set
                Me.depositOtherField = value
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
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:bank_2018_2.transactions.webservices.netsuite.com")>  _
    Public Class DepositOther
        
        ''' <summary>
        ''' entity, account, paymentMethod, department, class and location are record references.
        ''' Each is omitted from the depositOther element when Nothing.
        ''' </summary>
        Private entityField As RecordRef
        
        ''' <summary>
        ''' A line amount has the same value-type problem as Deposit.total, so amountFieldSpecified
        ''' decides whether it is written.
        ''' </summary>
        Private amountField As Double
        
        ''' <summary>
        ''' Example: amount = 75 with this flag False sends a depositOther line with no amount
        ''' element.
        ''' </summary>
        Private amountFieldSpecified As Boolean
        
        Private accountField As RecordRef
        
        Private paymentMethodField As RecordRef
        
        ''' <summary>
        ''' A free-text string. Nothing omits it, and an empty string is still written as an
        ''' element.
        ''' </summary>
        Private refNumField As String
        
        Private departmentField As RecordRef
        
        ''' <summary>
        ''' Backs [class], escaped as a keyword and serialized as a class element.
        ''' </summary>
        Private classField As RecordRef
        
        Private locationField As RecordRef
        
        ''' <summary>
        ''' Omitted when Nothing, like every reference-typed member here.
        ''' </summary>
        Private memoField As String
        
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
        Public Property account() As RecordRef
            Get
                Return Me.accountField
            End Get
            Set
                Me.accountField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property paymentMethod() As RecordRef
            Get
                Return Me.paymentMethodField
            End Get
            Set
                Me.paymentMethodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property refNum() As String
            Get
                Return Me.refNumField
            End Get
            Set
                Me.refNumField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property department() As RecordRef
            Get
                Return Me.departmentField
            End Get
            Set
                Me.departmentField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property [class]() As RecordRef
            Get
                Return Me.classField
            End Get
            Set
                Me.classField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property location() As RecordRef
            Get
                Return Me.locationField
            End Get
            Set
                Me.locationField = value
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
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:bank_2018_2.transactions.webservices.netsuite.com")>  _
    Public Class DepositCashBackList
        
        ''' <summary>
        ''' Each DepositCashBack is written as a repeated depositCashBack element directly inside
        ''' the list element.
        ''' </summary>
        Private depositCashBackField() As DepositCashBack
        
        ''' <summary>
        ''' Defaults to True like the other wrappers, so only False appears in the serialized XML.
        ''' </summary>
        Private replaceAllField As Boolean = true
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("depositCashBack")>  _
        Public Property depositCashBack() As DepositCashBack()
            Get
                Return Me.depositCashBackField
            End Get
            Set
                Me.depositCashBackField = value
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
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:bank_2018_2.transactions.webservices.netsuite.com")>  _
    Public Class DepositCashBack
        
        ''' <summary>
        ''' Written only when amountFieldSpecified is True, so a cash-back amount of 0 needs that
        ''' flag set to be sent at all.
        ''' </summary>
        Private amountField As Double
        
        ''' <summary>
        ''' After reading, this is True only if an amount element was present in the depositCashBack
        ''' element.
        ''' </summary>
        Private amountFieldSpecified As Boolean
        
        ''' <summary>
        ''' Unlike DepositOther, a cash-back line has no entity, payment method or reference number.
        ''' It carries only account, department, class, location, amount and memo.
        ''' </summary>
        Private accountField As RecordRef
        
        Private departmentField As RecordRef
        
        ''' <summary>
        ''' Backs [class]; the bracket escape applies here as in Deposit and DepositOther.
        ''' </summary>
        Private classField As RecordRef
        
        Private locationField As RecordRef
        
        Private memoField As String
        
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
        Public Property account() As RecordRef
            Get
                Return Me.accountField
            End Get
            Set
                Me.accountField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property department() As RecordRef
            Get
                Return Me.departmentField
            End Get
            Set
                Me.departmentField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property [class]() As RecordRef
            Get
                Return Me.classField
            End Get
            Set
                Me.classField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property location() As RecordRef
            Get
                Return Me.locationField
            End Get
            Set
                Me.locationField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property memo() As String
            Get
                Return Me.memoField
            End Get
            Set
                ' Nothing here omits the memo element, the same as the other string members.
                Me.memoField = value
            End Set
        End Property
    End Class
    
End Namespace
