' Holds a check transaction and a custom transaction as plain data objects that XmlSerializer
' turns into SOAP XML and back. Check and CustomTransaction inherit Record and carry the header
' values; their line collections sit in small container classes that wrap an array of line objects
' plus a replaceAll flag. All state lives in private backing fields behind properties that only
' read and write, with no validation and no calls between members. Each Date, Double, Long and
' Boolean member, and landedCostMethod, has a paired Specified flag that the serializer reads, so
' a caller must set the value and its flag together for the value to be sent. The XmlType
' namespaces on the classes and the element and attribute attributes on the properties fix the XML
' shape, so a rename or a moved attribute changes what the service receives.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.netsuite.webservices
    
    ''' <summary>
    ''' Header of a check. It inherits Record, so it can go wherever a Record is expected.
    ''' XmlSerializer names its type in the bank transactions namespace given below, and
    ''' DebuggerStepThrough makes the debugger step over the accessor bodies. Keep the property
    ''' order as it is, because XmlSerializer writes child elements in member order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:bank_2018_2.transactions.webservices.netsuite.com")>  _
    Public Class Check
        Inherits Record
        
        ''' <summary>
        ''' Backing store for createdDate. A Date cannot be Nothing, so an unset value reads as
        ''' Date.MinValue, and createdDateFieldSpecified is what tells the serializer whether the
        ''' date is really present.
        ''' </summary>
        Private createdDateField As Date
        
        ''' <summary>
        ''' Starts False, so a new Check sends no createdDate element until a caller sets this flag
        ''' or the serializer sets it while reading a response that contained the element.
        ''' </summary>
        Private createdDateFieldSpecified As Boolean
        
        Private lastModifiedDateField As Date
        
        Private lastModifiedDateFieldSpecified As Boolean
        
        ''' <summary>
        ''' Plain text with no Specified flag. XmlSerializer leaves out a reference-typed member
        ''' whose value is Nothing, so only a non-Nothing string produces a status element.
        ''' </summary>
        Private statusField As String
        
        ''' <summary>
        ''' RecordRef references like this one are written only when they are not Nothing. Their
        ''' inner shape is decided by the RecordRef class, not here.
        ''' </summary>
        Private customFormField As RecordRef
        
        Private accountField As RecordRef
        
        ''' <summary>
        ''' Numeric balance. Because a Double defaults to 0, the paired flag is the only way to tell
        ''' a real zero balance from a balance that was never filled in.
        ''' </summary>
        Private balanceField As Double
        
        Private balanceFieldSpecified As Boolean
        
        Private entityField As RecordRef
        
        Private addressField As String
        
        Private subsidiaryField As RecordRef
        
        Private postingPeriodField As RecordRef
        
        ''' <summary>
        ''' Transaction date store. It follows the same value-plus-flag rule as createdDate: leaving
        ''' tranDateFieldSpecified False drops the element even after a date has been assigned.
        ''' </summary>
        Private tranDateField As Date
        
        Private tranDateFieldSpecified As Boolean
        
        Private currencyField As RecordRef
        
        Private voidJournalField As RecordRef
        
        ''' <summary>
        ''' Exchange rate as a Double. It is sent only when exchangeRateFieldSpecified is True, so
        ''' setting a rate of 1 without the flag sends nothing at all.
        ''' </summary>
        Private exchangeRateField As Double
        
        Private exchangeRateFieldSpecified As Boolean
        
        ''' <summary>
        ''' Boolean print request. False is also the unset default, so toBePrintedFieldSpecified
        ''' must be True for an explicit False to appear in the XML.
        ''' </summary>
        Private toBePrintedField As Boolean
        
        Private toBePrintedFieldSpecified As Boolean
        
        Private tranIdField As String
        
        Private memoField As String
        
        Private departmentField As RecordRef
        
        Private taxTotalField As Double
        
        Private taxTotalFieldSpecified As Boolean
        
        Private classField As RecordRef
        
        Private tax2TotalField As Double
        
        Private tax2TotalFieldSpecified As Boolean
        
        Private locationField As RecordRef
        
        Private userTotalField As Double
        
        Private userTotalFieldSpecified As Boolean
        
        ''' <summary>
        ''' Holds a LandedCostMethod value. Its unset state is that type's default value, so
        ''' landedCostMethodFieldSpecified decides whether anything is written.
        ''' </summary>
        Private landedCostMethodField As LandedCostMethod
        
        Private landedCostMethodFieldSpecified As Boolean
        
        Private landedCostPerLineField As Boolean
        
        Private landedCostPerLineFieldSpecified As Boolean
        
        Private transactionNumberField As String
        
        ''' <summary>
        ''' The line collections are separate container objects. Each is left out entirely while it
        ''' is Nothing, and each carries its own replaceAll attribute.
        ''' </summary>
        Private expenseListField As CheckExpenseList
        
        Private itemListField As CheckItemList
        
        Private accountingBookDetailListField As AccountingBookDetailList
        
        Private landedCostsListField As CheckLandedCostList
        
        ''' <summary>
        ''' Boolean billPay flag. As with toBePrinted, it needs billPayFieldSpecified set to True
        ''' before either True or False is sent.
        ''' </summary>
        Private billPayField As Boolean
        
        Private billPayFieldSpecified As Boolean
        
        ''' <summary>
        ''' Array of custom field references. The property below wraps it in a customFieldList
        ''' element whose items are named customField.
        ''' </summary>
        Private customFieldListField() As CustomFieldRef
        
        ''' <summary>
        ''' Backs the internalId property, which is written as an XML attribute on the record
        ''' element rather than as a child element.
        ''' </summary>
        Private internalIdField As String
        
        Private externalIdField As String
        
        '''<remarks/>
        Public Property createdDate() As Date
            Get
                ' The getter returns the stored Date as it is. It does not check
                ' createdDateSpecified, so reading it on a record that came back without the
                ' element gives Date.MinValue.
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
                ' XmlIgnore keeps this flag out of the XML itself. XmlSerializer finds it by its
                ' name pattern instead, writes createdDate only when it is True, and sets it to
                ' True when createdDate is read from incoming XML.
                Return Me.createdDateFieldSpecified
            End Get
            Set
                Me.createdDateFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property lastModifiedDate() As Date
            Get
                ' Same pattern as createdDate. The value is meaningful only when
                ' lastModifiedDateSpecified is True.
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
                ' Reads the flag that controls whether lastModifiedDate is serialized. Renaming
                ' either property breaks that pairing, because the serializer matches them by
                ' name.
                Return Me.lastModifiedDateFieldSpecified
            End Get
            Set
                Me.lastModifiedDateFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property status() As String
            Get
                ' Returns the stored status text. Nothing here means no status element will be
                ' written.
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property customForm() As RecordRef
            Get
                ' The custom form reference is stored by reference and not copied, so changes made
                ' through the returned object show up in the next serialization.
                Return Me.customFormField
            End Get
            Set
                Me.customFormField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property account() As RecordRef
            Get
                ' Same storage rule as customForm: the reference is kept as given, and Nothing
                ' omits the account element.
                Return Me.accountField
            End Get
            Set
                Me.accountField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property balance() As Double
            Get
                ' Example: a balance of 0 with balanceSpecified False produces no balance element,
                ' while the same 0 with the flag True produces a balance element holding 0.
                Return Me.balanceField
            End Get
            Set
                Me.balanceField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property balanceSpecified() As Boolean
            Get
                ' Companion flag for balance. It is ignored as XML and read by the serializer only
                ' to decide whether balance is emitted.
                Return Me.balanceFieldSpecified
            End Get
            Set
                Me.balanceFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property entity() As RecordRef
            Get
                ' The entity reference is held as is. No check ties it to subsidiary or currency;
                ' any such rules are up to the receiving service.
                Return Me.entityField
            End Get
            Set
                Me.entityField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property address() As String
            Get
                ' Address is free text and is sent verbatim whenever it is not Nothing.
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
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
        Public Property postingPeriod() As RecordRef
            Get
                Return Me.postingPeriodField
            End Get
            Set
                Me.postingPeriodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property tranDate() As Date
            Get
                ' The returned date is meaningful only when tranDateSpecified is True, because the
                ' field otherwise holds Date.MinValue.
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
                ' Flag for tranDate. A caller that sets tranDate but forgets this flag sends a
                ' check with no transaction date element.
                Return Me.tranDateFieldSpecified
            End Get
            Set
                Me.tranDateFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property currency() As RecordRef
            Get
                ' Currency reference, left out of the XML when Nothing. No setter here converts
                ' exchangeRate to match it.
                Return Me.currencyField
            End Get
            Set
                Me.currencyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property voidJournal() As RecordRef
            Get
                Return Me.voidJournalField
            End Get
            Set
                Me.voidJournalField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property exchangeRate() As Double
            Get
                ' Returns the raw stored rate. No rounding or range check happens anywhere in this
                ' class.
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
                ' Controls whether exchangeRate is serialized, and is set to True by the
                ' serializer when the element is read.
                Return Me.exchangeRateFieldSpecified
            End Get
            Set
                Me.exchangeRateFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property toBePrinted() As Boolean
            Get
                ' Returns the stored print flag. It reads False both when it was explicitly
                ' cleared and when it was never set, so check toBePrintedSpecified to tell the two
                ' apart.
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
        Public Property tranId() As String
            Get
                ' Transaction identifier text. It is separate from internalId and externalId,
                ' which are attributes, and from transactionNumber.
                Return Me.tranIdField
            End Get
            Set
                Me.tranIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property memo() As String
            Get
                ' Memo text, sent only when not Nothing. An empty string still produces an empty
                ' memo element.
                Return Me.memoField
            End Get
            Set
                Me.memoField = value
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
        Public Property taxTotal() As Double
            Get
                ' Tax total, governed by taxTotalSpecified like the other Double members.
                Return Me.taxTotalField
            End Get
            Set
                Me.taxTotalField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property taxTotalSpecified() As Boolean
            Get
                Return Me.taxTotalFieldSpecified
            End Get
            Set
                Me.taxTotalFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property [class]() As RecordRef
            Get
                ' The brackets escape the Visual Basic keyword Class. The XML element name still
                ' comes out as class, because no attribute renames it.
                Return Me.classField
            End Get
            Set
                Me.classField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property tax2Total() As Double
            Get
                ' Second tax total. It is independent of taxTotal, and neither setter derives one
                ' from the other.
                Return Me.tax2TotalField
            End Get
            Set
                Me.tax2TotalField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property tax2TotalSpecified() As Boolean
            Get
                ' Flag for tax2Total. It needs to be set on its own even when taxTotalSpecified is
                ' already True.
                Return Me.tax2TotalFieldSpecified
            End Get
            Set
                Me.tax2TotalFieldSpecified = value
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
        Public Property userTotal() As Double
            Get
                ' User total Double. Nothing in this class sums the expense or item lines into it.
                Return Me.userTotalField
            End Get
            Set
                Me.userTotalField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property userTotalSpecified() As Boolean
            Get
                Return Me.userTotalFieldSpecified
            End Get
            Set
                Me.userTotalFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property landedCostMethod() As LandedCostMethod
            Get
                ' Returns the stored method value. Combine it with landedCostMethodSpecified to
                ' know whether it was really supplied.
                Return Me.landedCostMethodField
            End Get
            Set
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
                ' Per-line landed cost switch. It follows the Boolean-plus-flag rule, so False and
                ' unset look the same without landedCostPerLineSpecified.
                Return Me.landedCostPerLineField
            End Get
            Set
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
        Public Property transactionNumber() As String
            Get
                ' Transaction number string, omitted when Nothing and passed through without any
                ' formatting.
                Return Me.transactionNumberField
            End Get
            Set
                Me.transactionNumberField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property expenseList() As CheckExpenseList
            Get
                ' Returns the expense container, whose expense array becomes repeated expense
                ' children inside a single expenseList element.
                Return Me.expenseListField
            End Get
            Set
                Me.expenseListField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property itemList() As CheckItemList
            Get
                ' Item lines container. The same rules apply as for expenseList: Nothing omits the
                ' element, and replaceAll travels as an attribute on it.
                Return Me.itemListField
            End Get
            Set
                Me.itemListField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property accountingBookDetailList() As AccountingBookDetailList
            Get
                ' Accounting book details are held in a type defined elsewhere and stored here
                ' only by reference.
                Return Me.accountingBookDetailListField
            End Get
            Set
                Me.accountingBookDetailListField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property landedCostsList() As CheckLandedCostList
            Get
                ' Landed cost summaries container. Like the other lists, it is written only when
                ' it is not Nothing.
                Return Me.landedCostsListField
            End Get
            Set
                Me.landedCostsListField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property billPay() As Boolean
            Get
                Return Me.billPayField
            End Get
            Set
                Me.billPayField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property billPaySpecified() As Boolean
            Get
                ' Flag for billPay. The serializer ignores it as XML and uses it only to decide
                ' whether billPay is written.
                Return Me.billPayFieldSpecified
            End Get
            Set
                Me.billPayFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("customField", [Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com", IsNullable:=false)>  _
        Public Property customFieldList() As CustomFieldRef()
            Get
                ' With XmlArrayItem, the array becomes one customFieldList element whose children
                ' are customField elements in the core platform namespace. A Nothing array omits
                ' the wrapper, and IsNullable False means null entries are never written as nil
                ' elements.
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
                ' XmlAttribute makes internalId an attribute of the record element. A Nothing
                ' value leaves the attribute out.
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
                ' External identifier, also written as an attribute of the record element and left
                ' out when Nothing.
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:bank_2018_2.transactions.webservices.netsuite.com")>  _
    Public Class CheckExpenseList
        
        ''' <summary>
        ''' CheckExpenseList wraps the check's expense lines. XmlElement("expense") on the array
        ''' writes each CheckExpense as a sibling expense element directly inside expenseList, with
        ''' no extra wrapper.
        ''' </summary>
        Private expenseField() As CheckExpense
        
        ''' <summary>
        ''' Starts True to match DefaultValue(true) on the property. XmlSerializer omits an
        ''' attribute whose value equals its DefaultValue, so only replaceAll="false" ever appears
        ''' in the XML; keep the initializer and the attribute in agreement.
        ''' </summary>
        Private replaceAllField As Boolean = true
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("expense")>  _
        Public Property expense() As CheckExpense()
            Get
                ' Returns the array as stored, with no copy. A Nothing array or an empty array
                ' both produce no expense elements.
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
                ' With the default of True, reading XML that has no replaceAll attribute leaves
                ' this at True, because the initializer already set it.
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:bank_2018_2.transactions.webservices.netsuite.com")>  _
    Public Class CheckExpense
        
        Private lineField As Long
        
        ''' <summary>
        ''' Default False, so new expense lines are sent without a line element unless the caller
        ''' sets this flag.
        ''' </summary>
        Private lineFieldSpecified As Boolean
        
        ''' <summary>
        ''' Category and account are both optional references. Each is written only when it is not
        ''' Nothing, and nothing here makes them exclusive.
        ''' </summary>
        Private categoryField As RecordRef
        
        Private accountField As RecordRef
        
        ''' <summary>
        ''' Line amount. It is sent only with amountFieldSpecified True, so an amount of 0 needs the
        ''' flag to go out.
        ''' </summary>
        Private amountField As Double
        
        Private amountFieldSpecified As Boolean
        
        Private memoField As String
        
        Private departmentField As RecordRef
        
        Private classField As RecordRef
        
        Private locationField As RecordRef
        
        Private customerField As RecordRef
        
        ''' <summary>
        ''' Billable flag, using the same Boolean-plus-flag rule as the header flags.
        ''' </summary>
        Private isBillableField As Boolean
        
        Private isBillableFieldSpecified As Boolean
        
        Private taxCodeField As RecordRef
        
        ''' <summary>
        ''' First tax rate. It is stored as a plain Double with no scaling or conversion.
        ''' </summary>
        Private taxRate1Field As Double
        
        Private taxRate1FieldSpecified As Boolean
        
        ''' <summary>
        ''' First tax amount. No code here computes it from amount and taxRate1; each value is sent
        ''' exactly as set.
        ''' </summary>
        Private tax1AmtField As Double
        
        Private tax1AmtFieldSpecified As Boolean
        
        ''' <summary>
        ''' Second tax rate, with its own flag. It is independent of taxRate1.
        ''' </summary>
        Private taxRate2Field As Double
        
        Private taxRate2FieldSpecified As Boolean
        
        ''' <summary>
        ''' Gross amount. It is not derived from amount plus tax1Amt; the caller sets it and its
        ''' flag directly.
        ''' </summary>
        Private grossAmtField As Double
        
        Private grossAmtFieldSpecified As Boolean
        
        ''' <summary>
        ''' Line-level custom fields, serialized with the same customFieldList and customField
        ''' element shape used on the header.
        ''' </summary>
        Private customFieldListField() As CustomFieldRef
        
        '''<remarks/>
        Public Property line() As Long
            Get
                ' Returns the stored line number. Without lineSpecified it reads 0 even when no
                ' line was ever supplied.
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
                ' Flag for line. It is set to True by the serializer when a line element is read
                ' from incoming XML.
                Return Me.lineFieldSpecified
            End Get
            Set
                Me.lineFieldSpecified = value
            End Set
        End Property
        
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
        Public Property account() As RecordRef
            Get
                Return Me.accountField
            End Get
            Set
                Me.accountField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property amount() As Double
            Get
                ' Returns the raw amount. Check amountSpecified before treating 0 as a real value.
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
                ' Controls emission of amount. Forgetting it is the usual reason an assigned
                ' amount does not reach the service.
                Return Me.amountFieldSpecified
            End Get
            Set
                Me.amountFieldSpecified = value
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
                ' Escaped keyword property, written as a class element as on the header.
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
        Public Property customer() As RecordRef
            Get
                Return Me.customerField
            End Get
            Set
                Me.customerField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property isBillable() As Boolean
            Get
                ' Returns the billable flag. It is paired with isBillableSpecified below.
                Return Me.isBillableField
            End Get
            Set
                Me.isBillableField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property isBillableSpecified() As Boolean
            Get
                ' Flag for isBillable. The XML does not carry it; it only switches whether
                ' isBillable is written.
                Return Me.isBillableFieldSpecified
            End Get
            Set
                Me.isBillableFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property taxCode() As RecordRef
            Get
                Return Me.taxCodeField
            End Get
            Set
                Me.taxCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property taxRate1() As Double
            Get
                ' Returns the stored first tax rate without any percentage conversion.
                Return Me.taxRate1Field
            End Get
            Set
                Me.taxRate1Field = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property taxRate1Specified() As Boolean
            Get
                Return Me.taxRate1FieldSpecified
            End Get
            Set
                Me.taxRate1FieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property tax1Amt() As Double
            Get
                ' Returns the stored first tax amount exactly as assigned.
                Return Me.tax1AmtField
            End Get
            Set
                Me.tax1AmtField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property tax1AmtSpecified() As Boolean
            Get
                Return Me.tax1AmtFieldSpecified
            End Get
            Set
                Me.tax1AmtFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property taxRate2() As Double
            Get
                ' Returns the second tax rate, which only goes out when taxRate2Specified is True.
                Return Me.taxRate2Field
            End Get
            Set
                Me.taxRate2Field = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property taxRate2Specified() As Boolean
            Get
                Return Me.taxRate2FieldSpecified
            End Get
            Set
                Me.taxRate2FieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property grossAmt() As Double
            Get
                ' Returns the stored gross amount, which carries meaning only alongside
                ' grossAmtSpecified.
                Return Me.grossAmtField
            End Get
            Set
                Me.grossAmtField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property grossAmtSpecified() As Boolean
            Get
                Return Me.grossAmtFieldSpecified
            End Get
            Set
                Me.grossAmtFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("customField", [Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com", IsNullable:=false)>  _
        Public Property customFieldList() As CustomFieldRef()
            Get
                ' Returns the line's custom field array as stored, with no copy made.
                Return Me.customFieldListField
            End Get
            Set
                Me.customFieldListField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:bank_2018_2.transactions.webservices.netsuite.com")>  _
    Public Class CheckItemList
        
        ''' <summary>
        ''' CheckItemList wraps the check's item lines. XmlElement("item") writes each CheckItem as
        ''' a sibling item element inside itemList.
        ''' </summary>
        Private itemField() As CheckItem
        
        ''' <summary>
        ''' Same default as the other lists: True, matching DefaultValue(true), so the attribute is
        ''' written only when it is False.
        ''' </summary>
        Private replaceAllField As Boolean = true
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("item")>  _
        Public Property item() As CheckItem()
            Get
                ' Returns the stored array. Array elements here are CheckItem lines, while
                ' CheckItem.item is a RecordRef, so the name item means different things at the
                ' two levels.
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
                ' Reads the replaceAll value that is written as an attribute of itemList.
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:bank_2018_2.transactions.webservices.netsuite.com")>  _
    Public Class CheckItem
        
        ''' <summary>
        ''' Reference to the item being bought on this line. It is serialized as an item element
        ''' nested inside the outer item line element.
        ''' </summary>
        Private itemField As RecordRef
        
        ''' <summary>
        ''' Vendor name text, omitted when Nothing.
        ''' </summary>
        Private vendorNameField As String
        
        Private lineField As Long
        
        Private lineFieldSpecified As Boolean
        
        ''' <summary>
        ''' Quantity as a Double, sent only with quantityFieldSpecified True. A quantity of 0 needs
        ''' the flag to go out.
        ''' </summary>
        Private quantityField As Double
        
        Private quantityFieldSpecified As Boolean
        
        Private unitsField As RecordRef
        
        ''' <summary>
        ''' Inventory detail object, held by reference and written only when it is not Nothing.
        ''' </summary>
        Private inventoryDetailField As InventoryDetail
        
        Private descriptionField As String
        
        ''' <summary>
        ''' Bin and serial numbers are single strings, not arrays, and are passed through verbatim.
        ''' </summary>
        Private binNumbersField As String
        
        Private serialNumbersField As String
        
        ''' <summary>
        ''' Expiration date, with the Date.MinValue default and a Specified flag like the header
        ''' dates.
        ''' </summary>
        Private expirationDateField As Date
        
        Private expirationDateFieldSpecified As Boolean
        
        ''' <summary>
        ''' Rate is text, not a number, so it has no Specified flag. It is omitted when Nothing and
        ''' otherwise sent exactly as given, with no parsing.
        ''' </summary>
        Private rateField As String
        
        Private taxCodeField As RecordRef
        
        Private amountField As Double
        
        Private amountFieldSpecified As Boolean
        
        ''' <summary>
        ''' Item options, stored as custom field references. The property's XmlArrayItem makes them
        ''' customField children inside an options element.
        ''' </summary>
        Private optionsField() As CustomFieldRef
        
        Private taxRate1Field As Double
        
        Private taxRate1FieldSpecified As Boolean
        
        Private taxRate2Field As Double
        
        Private taxRate2FieldSpecified As Boolean
        
        Private departmentField As RecordRef
        
        Private grossAmtField As Double
        
        Private grossAmtFieldSpecified As Boolean
        
        Private classField As RecordRef
        
        Private tax1AmtField As Double
        
        Private tax1AmtFieldSpecified As Boolean
        
        Private locationField As RecordRef
        
        Private customerField As RecordRef
        
        Private isBillableField As Boolean
        
        Private isBillableFieldSpecified As Boolean
        
        ''' <summary>
        ''' Landed cost object for this line, separate from the header-level landedCostsList.
        ''' </summary>
        Private landedCostField As LandedCost
        
        Private customFieldListField() As CustomFieldRef
        
        '''<remarks/>
        Public Property item() As RecordRef
            Get
                ' Returns the item reference as stored.
                Return Me.itemField
            End Get
            Set
                Me.itemField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property vendorName() As String
            Get
                Return Me.vendorNameField
            End Get
            Set
                Me.vendorNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property line() As Long
            Get
                ' Returns the line number. It is meaningful only when lineSpecified is True.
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
        Public Property quantity() As Double
            Get
                ' Returns the stored quantity. No units conversion is done using the units
                ' reference.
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
                ' Flag for quantity, read by the serializer to decide whether quantity is written.
                Return Me.quantityFieldSpecified
            End Get
            Set
                Me.quantityFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property units() As RecordRef
            Get
                Return Me.unitsField
            End Get
            Set
                Me.unitsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property inventoryDetail() As InventoryDetail
            Get
                Return Me.inventoryDetailField
            End Get
            Set
                Me.inventoryDetailField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property binNumbers() As String
            Get
                Return Me.binNumbersField
            End Get
            Set
                Me.binNumbersField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property serialNumbers() As String
            Get
                Return Me.serialNumbersField
            End Get
            Set
                Me.serialNumbersField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property expirationDate() As Date
            Get
                ' Returns the expiration date. It is Date.MinValue when never set.
                Return Me.expirationDateField
            End Get
            Set
                Me.expirationDateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property expirationDateSpecified() As Boolean
            Get
                ' Flag for expirationDate. Leaving it False drops the date even after it has been
                ' assigned.
                Return Me.expirationDateFieldSpecified
            End Get
            Set
                Me.expirationDateFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property rate() As String
            Get
                ' Returns the rate string untouched. Callers that need a number have to parse it
                ' themselves.
                Return Me.rateField
            End Get
            Set
                Me.rateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property taxCode() As RecordRef
            Get
                Return Me.taxCodeField
            End Get
            Set
                Me.taxCodeField = value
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
                ' Controls emission of amount on an item line, following the same rule as
                ' CheckExpense.amount.
                Return Me.amountFieldSpecified
            End Get
            Set
                Me.amountFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("customField", [Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com", IsNullable:=false)>  _
        Public Property options() As CustomFieldRef()
            Get
                ' Options share the customField item shape with customFieldList but sit inside an
                ' options wrapper element instead.
                Return Me.optionsField
            End Get
            Set
                Me.optionsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property taxRate1() As Double
            Get
                Return Me.taxRate1Field
            End Get
            Set
                Me.taxRate1Field = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property taxRate1Specified() As Boolean
            Get
                Return Me.taxRate1FieldSpecified
            End Get
            Set
                Me.taxRate1FieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property taxRate2() As Double
            Get
                Return Me.taxRate2Field
            End Get
            Set
                Me.taxRate2Field = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property taxRate2Specified() As Boolean
            Get
                Return Me.taxRate2FieldSpecified
            End Get
            Set
                Me.taxRate2FieldSpecified = value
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
        Public Property grossAmt() As Double
            Get
                ' Returns the gross amount. No code here relates it to amount, quantity or rate.
                Return Me.grossAmtField
            End Get
            Set
                Me.grossAmtField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property grossAmtSpecified() As Boolean
            Get
                Return Me.grossAmtFieldSpecified
            End Get
            Set
                Me.grossAmtFieldSpecified = value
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
        Public Property tax1Amt() As Double
            Get
                ' Returns the first tax amount exactly as assigned.
                Return Me.tax1AmtField
            End Get
            Set
                Me.tax1AmtField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property tax1AmtSpecified() As Boolean
            Get
                Return Me.tax1AmtFieldSpecified
            End Get
            Set
                Me.tax1AmtFieldSpecified = value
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
        Public Property customer() As RecordRef
            Get
                Return Me.customerField
            End Get
            Set
                Me.customerField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property isBillable() As Boolean
            Get
                ' Returns the billable flag. Pair it with isBillableSpecified to tell False from
                ' unset.
                Return Me.isBillableField
            End Get
            Set
                Me.isBillableField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property isBillableSpecified() As Boolean
            Get
                Return Me.isBillableFieldSpecified
            End Get
            Set
                Me.isBillableFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property landedCost() As LandedCost
            Get
                ' Returns the line's landed cost object, or Nothing when it is absent.
                Return Me.landedCostField
            End Get
            Set
                Me.landedCostField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("customField", [Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com", IsNullable:=false)>  _
        Public Property customFieldList() As CustomFieldRef()
            Get
                ' Returns the line's custom field array as stored.
                Return Me.customFieldListField
            End Get
            Set
                Me.customFieldListField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:bank_2018_2.transactions.webservices.netsuite.com")>  _
    Public Class CheckLandedCostList
        
        ''' <summary>
        ''' CheckLandedCostList wraps LandedCostSummary entries. XmlElement("landedCost") writes
        ''' each one as a sibling landedCost element inside landedCostsList.
        ''' </summary>
        Private landedCostField() As LandedCostSummary
        
        ''' <summary>
        ''' Defaults to True and pairs with DefaultValue(true), so only a False value shows up as an
        ''' attribute.
        ''' </summary>
        Private replaceAllField As Boolean = true
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("landedCost")>  _
        Public Property landedCost() As LandedCostSummary()
            Get
                ' Returns the stored summary array. Nothing or an empty array writes no landedCost
                ' children.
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
                ' Reads the replaceAll attribute value for the landed cost list.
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:customization_2018_2.setup.webservices.netsuite.com")>  _
    Public Class CustomTransaction
        Inherits Record
        
        ''' <summary>
        ''' CustomTransaction is a record with a user-defined transaction type, placed in the
        ''' customization setup namespace rather than the bank namespace. Its dates follow the same
        ''' value-plus-flag rule as Check.
        ''' </summary>
        Private createdDateField As Date
        
        Private createdDateFieldSpecified As Boolean
        
        Private lastModifiedDateField As Date
        
        Private lastModifiedDateFieldSpecified As Boolean
        
        Private customFormField As RecordRef
        
        ''' <summary>
        ''' Reference to the custom transaction type. It is written only when it is not Nothing.
        ''' </summary>
        Private tranTypeField As RecordRef
        
        Private tranIdField As String
        
        ''' <summary>
        ''' Total as a Double with a Specified flag. Nothing here sums lineList into it.
        ''' </summary>
        Private totalField As Double
        
        Private totalFieldSpecified As Boolean
        
        ''' <summary>
        ''' Currency and exchange rate are stored independently, just as on Check.
        ''' </summary>
        Private currencyField As RecordRef
        
        Private voidJournalField As RecordRef
        
        Private exchangeRateField As Double
        
        Private exchangeRateFieldSpecified As Boolean
        
        Private tranDateField As Date
        
        Private tranDateFieldSpecified As Boolean
        
        Private postingPeriodField As RecordRef
        
        Private memoField As String
        
        ''' <summary>
        ''' Status here is a RecordRef, unlike Check.status, which is plain text.
        ''' </summary>
        Private tranStatusField As RecordRef
        
        Private subsidiaryField As RecordRef
        
        Private departmentField As RecordRef
        
        Private classField As RecordRef
        
        Private locationField As RecordRef
        
        ''' <summary>
        ''' Line container. Its lines serialize as customTransactionLine elements.
        ''' </summary>
        Private lineListField As CustomTransactionLineList
        
        Private accountingBookDetailListField As AccountingBookDetailList
        
        ''' <summary>
        ''' Header custom fields, serialized as customFieldList with customField items in the core
        ''' namespace.
        ''' </summary>
        Private customFieldListField() As CustomFieldRef
        
        ''' <summary>
        ''' Backs internalId, written as an attribute of the record element.
        ''' </summary>
        Private internalIdField As String
        
        Private externalIdField As String
        
        '''<remarks/>
        Public Property createdDate() As Date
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
                Me.createdDateFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property lastModifiedDate() As Date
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
        Public Property tranType() As RecordRef
            Get
                ' Returns the stored transaction type reference.
                Return Me.tranTypeField
            End Get
            Set
                Me.tranTypeField = value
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
        Public Property total() As Double
            Get
                ' Returns the total. Check totalSpecified before trusting a 0.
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
                ' Flag for total, ignored as XML and set by the serializer when total is read.
                Return Me.totalFieldSpecified
            End Get
            Set
                Me.totalFieldSpecified = value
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
        Public Property voidJournal() As RecordRef
            Get
                Return Me.voidJournalField
            End Get
            Set
                Me.voidJournalField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property exchangeRate() As Double
            Get
                ' Returns the stored exchange rate, which is sent only when exchangeRateSpecified
                ' is True.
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
        Public Property tranDate() As Date
            Get
                ' Returns the transaction date. It is Date.MinValue when never set.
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
                ' Flag for tranDate. Without it an assigned date is not written.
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
        Public Property tranStatus() As RecordRef
            Get
                ' Returns the status reference, or Nothing when none was supplied.
                Return Me.tranStatusField
            End Get
            Set
                Me.tranStatusField = value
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
        Public Property lineList() As CustomTransactionLineList
            Get
                ' Returns the line container, or Nothing, in which case no lineList element is
                ' written.
                Return Me.lineListField
            End Get
            Set
                Me.lineListField = value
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
                ' Returns the header custom field array as stored.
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
                ' Returns the internal id attribute value.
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
                ' Returns the external id attribute value. It is omitted from the XML when
                ' Nothing.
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:customization_2018_2.setup.webservices.netsuite.com")>  _
    Public Class CustomTransactionLineList
        
        ''' <summary>
        ''' CustomTransactionLineList wraps CustomTransactionLine entries. XmlElement writes each
        ''' one as a sibling customTransactionLine element with no inner wrapper.
        ''' </summary>
        Private customTransactionLineField() As CustomTransactionLine
        
        ''' <summary>
        ''' True by default, matching DefaultValue(true), so the replaceAll attribute appears only
        ''' when it is set to False.
        ''' </summary>
        Private replaceAllField As Boolean = true
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("customTransactionLine")>  _
        Public Property customTransactionLine() As CustomTransactionLine()
            Get
                ' Returns the stored line array. Nothing or an empty array gives no line elements.
                Return Me.customTransactionLineField
            End Get
            Set
                Me.customTransactionLineField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute(true)>  _
        Public Property replaceAll() As Boolean
            Get
                ' Reads replaceAll. When incoming XML has no attribute, the value stays True from
                ' the initializer.
                Return Me.replaceAllField
            End Get
            Set
                Me.replaceAllField = value
            End Set
        End Property
    End Class
    
End Namespace
