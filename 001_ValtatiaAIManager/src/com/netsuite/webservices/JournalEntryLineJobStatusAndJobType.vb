' Defines three data shapes for XML SOAP messages: a journal entry line in the transactions
' namespace, and job status and job type list records in the relationships namespace. Each class
' holds private backing fields behind plain get/set properties with no logic, so
' System.Xml.Serialization decides how data moves. It reads the public properties to write
' elements and calls the setters when reading a message back. Value-type members are paired with
' an XmlIgnore'd Specified flag that decides whether the element is written, while reference
' members are left out when Nothing. JobStatus and JobType extend Record and carry internalId and
' externalId as XML attributes rather than child elements.
Option Strict Off
Option Explicit On


Namespace com.netsuite.webservices
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:general_2018_2.transactions.webservices.netsuite.com")>  _
    Public Class JournalEntryLine
        
        ''' <summary>
        ''' RecordRef is a reference type, so while this is Nothing the serializer writes no account
        ''' element at all rather than an empty one.
        ''' </summary>
        Private accountField As RecordRef
        
        ''' <summary>
        ''' Maps to xs:long; its default of 0 cannot be told apart from a real 0, which is why
        ''' lineFieldSpecified exists beside it.
        ''' </summary>
        Private lineField As Long
        
        ''' <summary>
        ''' Backs lineSpecified; it starts False, so a freshly built line sends no line element
        ''' until a caller sets the flag.
        ''' </summary>
        Private lineFieldSpecified As Boolean
        
        ''' <summary>
        ''' The class does no checks on the amounts, such as whether both debit and credit are set
        ''' on one line or whether either is negative.
        ''' </summary>
        Private debitField As Double
        
        ''' <summary>
        ''' Example: with debit = 150.0 and this flag False, no debit element is written; setting
        ''' debitSpecified = True makes the serializer emit debit with 150.
        ''' </summary>
        Private debitFieldSpecified As Boolean
        
        Private creditField As Double
        
        ''' <summary>
        ''' Same pairing as debit: a credit value is dropped from the XML unless creditSpecified is
        ''' True.
        ''' </summary>
        Private creditFieldSpecified As Boolean
        
        ''' <summary>
        ''' Left as Nothing, the tax account is simply omitted from the message.
        ''' </summary>
        Private taxAccountField As RecordRef
        
        Private lineTaxCodeField As RecordRef
        
        ''' <summary>
        ''' A rate of 0 and an unset rate look the same here; only lineTaxRateFieldSpecified
        ''' separates them on the wire.
        ''' </summary>
        Private lineTaxRateField As Double
        
        Private lineTaxRateFieldSpecified As Boolean
        
        ''' <summary>
        ''' Tax amounts for each side are stored independently of debit and credit; nothing in this
        ''' class derives one from another.
        ''' </summary>
        Private debitTaxField As Double
        
        Private debitTaxFieldSpecified As Boolean
        
        Private creditTaxField As Double
        
        Private creditTaxFieldSpecified As Boolean
        
        ''' <summary>
        ''' The basis is kept as given; no rate times basis arithmetic happens here.
        ''' </summary>
        Private taxBasisField As Double
        
        Private taxBasisFieldSpecified As Boolean
        
        ''' <summary>
        ''' Stored independently of debit, credit and the tax fields; the class does not recompute
        ''' it when they change.
        ''' </summary>
        Private totalAmountField As Double
        
        Private totalAmountFieldSpecified As Boolean
        
        Private taxCodeField As RecordRef
        
        ''' <summary>
        ''' Free text; Nothing omits the memo element, any other string is written as element text.
        ''' </summary>
        Private memoField As String
        
        ''' <summary>
        ''' Paired with taxRate1FieldSpecified in the same way as the other Double members.
        ''' </summary>
        Private taxRate1Field As Double
        
        Private taxRate1FieldSpecified As Boolean
        
        Private entityField As RecordRef
        
        ''' <summary>
        ''' Like totalAmount, this is a stored value only and is not derived from debit, credit or
        ''' tax amounts.
        ''' </summary>
        Private grossAmtField As Double
        
        Private grossAmtFieldSpecified As Boolean
        
        Private departmentField As RecordRef
        
        Private classField As RecordRef
        
        Private locationField As RecordRef
        
        Private revenueRecognitionRuleField As RecordRef
        
        ''' <summary>
        ''' Because False is also the Boolean default, the only way to send an explicit False is to
        ''' set eliminateSpecified to True as well.
        ''' </summary>
        Private eliminateField As Boolean
        
        Private eliminateFieldSpecified As Boolean
        
        Private scheduleField As RecordRef
        
        ''' <summary>
        ''' Serialized as xs:dateTime; if startDateSpecified is True but the date was never set, the
        ''' default Date.MinValue is what gets written.
        ''' </summary>
        Private startDateField As Date
        
        Private startDateFieldSpecified As Boolean
        
        ''' <summary>
        ''' Nothing here checks that endDate falls after startDate.
        ''' </summary>
        Private endDateField As Date
        
        Private endDateFieldSpecified As Boolean
        
        ''' <summary>
        ''' Held as a string rather than a number, so it is written exactly as supplied with no
        ''' numeric formatting applied by this class.
        ''' </summary>
        Private residualField As String
        
        ''' <summary>
        ''' A reference like schedule; Nothing leaves the element out.
        ''' </summary>
        Private scheduleNumField As RecordRef
        
        ''' <summary>
        ''' Unlike tax1Acct beside it, this needs tax1AmtSpecified to reach the XML.
        ''' </summary>
        Private tax1AmtField As Double
        
        Private tax1AmtFieldSpecified As Boolean
        
        Private tax1AcctField As RecordRef
        
        ''' <summary>
        ''' Nothing omits the wrapper element entirely; an empty array writes the wrapper with no
        ''' customField children.
        ''' </summary>
        Private customFieldListField() As CustomFieldRef
        
        '''<remarks/>
        Public Property account() As RecordRef
            Get
                Return Me.accountField
            End Get
            Set
                ' Stores the caller's RecordRef reference itself, so later changes to that object
                ' show up in this line too.
                Me.accountField = value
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
                ' XmlIgnore keeps this flag out of the XML; when reading a message the serializer
                ' sets it True if a line element was present.
                Return Me.lineFieldSpecified
            End Get
            Set
                Me.lineFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property debit() As Double
            Get
                Return Me.debitField
            End Get
            Set
                ' Setting debit does not touch debitSpecified; callers must set both for the value
                ' to be sent.
                Me.debitField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property debitSpecified() As Boolean
            Get
                Return Me.debitFieldSpecified
            End Get
            Set
                ' A True flag with debit left at its default sends an explicit 0.
                Me.debitFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property credit() As Double
            Get
                Return Me.creditField
            End Get
            Set
                ' Setting credit does not touch creditSpecified; callers must set both for the
                ' value to be sent.
                Me.creditField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property creditSpecified() As Boolean
            Get
                Return Me.creditFieldSpecified
            End Get
            Set
                Me.creditFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property taxAccount() As RecordRef
            Get
                Return Me.taxAccountField
            End Get
            Set
                Me.taxAccountField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property lineTaxCode() As RecordRef
            Get
                Return Me.lineTaxCodeField
            End Get
            Set
                Me.lineTaxCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property lineTaxRate() As Double
            Get
                Return Me.lineTaxRateField
            End Get
            Set
                ' Setting lineTaxRate does not touch lineTaxRateSpecified; callers must set both
                ' for the value to be sent.
                Me.lineTaxRateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property lineTaxRateSpecified() As Boolean
            Get
                Return Me.lineTaxRateFieldSpecified
            End Get
            Set
                ' When reading a response, a True value here tells the caller that the rate was
                ' really sent rather than left at 0.
                Me.lineTaxRateFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property debitTax() As Double
            Get
                Return Me.debitTaxField
            End Get
            Set
                Me.debitTaxField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property debitTaxSpecified() As Boolean
            Get
                Return Me.debitTaxFieldSpecified
            End Get
            Set
                Me.debitTaxFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property creditTax() As Double
            Get
                Return Me.creditTaxField
            End Get
            Set
                Me.creditTaxField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property creditTaxSpecified() As Boolean
            Get
                Return Me.creditTaxFieldSpecified
            End Get
            Set
                Me.creditTaxFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property taxBasis() As Double
            Get
                Return Me.taxBasisField
            End Get
            Set
                ' Setting taxBasis does not touch taxBasisSpecified; callers must set both for the
                ' value to be sent.
                Me.taxBasisField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property taxBasisSpecified() As Boolean
            Get
                Return Me.taxBasisFieldSpecified
            End Get
            Set
                Me.taxBasisFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property totalAmount() As Double
            Get
                Return Me.totalAmountField
            End Get
            Set
                ' Setting totalAmount does not touch totalAmountSpecified; callers must set both
                ' for the value to be sent.
                Me.totalAmountField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property totalAmountSpecified() As Boolean
            Get
                Return Me.totalAmountFieldSpecified
            End Get
            Set
                Me.totalAmountFieldSpecified = value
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
        Public Property memo() As String
            Get
                Return Me.memoField
            End Get
            Set
                ' No trimming or length check is applied before the memo is stored.
                Me.memoField = value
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
        Public Property entity() As RecordRef
            Get
                Return Me.entityField
            End Get
            Set
                Me.entityField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property grossAmt() As Double
            Get
                Return Me.grossAmtField
            End Get
            Set
                ' Setting grossAmt does not touch grossAmtSpecified; callers must set both for the
                ' value to be sent.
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
                ' The brackets only escape the Visual Basic keyword Class; the XML element name is
                ' still class.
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
        Public Property revenueRecognitionRule() As RecordRef
            Get
                Return Me.revenueRecognitionRuleField
            End Get
            Set
                Me.revenueRecognitionRuleField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property eliminate() As Boolean
            Get
                Return Me.eliminateField
            End Get
            Set
                ' Setting eliminate does not touch eliminateSpecified; callers must set both for
                ' the value to be sent.
                Me.eliminateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property eliminateSpecified() As Boolean
            Get
                Return Me.eliminateFieldSpecified
            End Get
            Set
                Me.eliminateFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property schedule() As RecordRef
            Get
                Return Me.scheduleField
            End Get
            Set
                Me.scheduleField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property startDate() As Date
            Get
                Return Me.startDateField
            End Get
            Set
                ' Setting startDate does not flip startDateSpecified, so the date stays out of the
                ' message until the flag is set too.
                Me.startDateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property startDateSpecified() As Boolean
            Get
                Return Me.startDateFieldSpecified
            End Get
            Set
                Me.startDateFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property endDate() As Date
            Get
                Return Me.endDateField
            End Get
            Set
                ' Setting endDate does not flip endDateSpecified, so the date stays out of the
                ' message until the flag is set too.
                Me.endDateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property endDateSpecified() As Boolean
            Get
                Return Me.endDateFieldSpecified
            End Get
            Set
                Me.endDateFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property residual() As String
            Get
                Return Me.residualField
            End Get
            Set
                Me.residualField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property scheduleNum() As RecordRef
            Get
                Return Me.scheduleNumField
            End Get
            Set
                Me.scheduleNumField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property tax1Amt() As Double
            Get
                Return Me.tax1AmtField
            End Get
            Set
                ' Setting tax1Amt does not touch tax1AmtSpecified; callers must set both for the
                ' value to be sent.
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
        Public Property tax1Acct() As RecordRef
            Get
                Return Me.tax1AcctField
            End Get
            Set
                Me.tax1AcctField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("customField", [Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com", IsNullable:=false)>  _
        Public Property customFieldList() As CustomFieldRef()
            Get
                ' Returns the stored array itself, not a copy, so editing its items changes this
                ' line's custom fields directly.
                Return Me.customFieldListField
            End Get
            Set
                ' XmlArrayItem places each item as a customField element in the core namespace,
                ' and IsNullable False means Nothing items are skipped rather than written as nil.
                Me.customFieldListField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:relationships_2018_2.lists.webservices.netsuite.com")>  _
    Public Class JobStatus
        Inherits Record
        
        ''' <summary>
        ''' Reference fields in this record follow the same rule as above: Nothing leaves the
        ''' element out.
        ''' </summary>
        Private nameField As String
        
        Private descriptionField As String
        
        ''' <summary>
        ''' Paired with isInactiveFieldSpecified so that an explicit False can be told apart from an
        ''' unset flag.
        ''' </summary>
        Private isInactiveField As Boolean
        
        Private isInactiveFieldSpecified As Boolean
        
        ''' <summary>
        ''' Serialized as an attribute of the record element, through the XmlAttribute on
        ''' internalId, not as a child element.
        ''' </summary>
        Private internalIdField As String
        
        Private externalIdField As String
        
        '''<remarks/>
        Public Property name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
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
        Public Property isInactive() As Boolean
            Get
                Return Me.isInactiveField
            End Get
            Set
                ' Changing isInactive alone leaves isInactiveSpecified False, so the new value is
                ' not sent.
                Me.isInactiveField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property isInactiveSpecified() As Boolean
            Get
                Return Me.isInactiveFieldSpecified
            End Get
            Set
                ' Set True by the serializer on read when the response carried an isInactive
                ' element.
                Me.isInactiveFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property internalId() As String
            Get
                Return Me.internalIdField
            End Get
            Set
                ' An attribute value; Nothing leaves the attribute off the element.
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
                ' Stored independently of internalId; the class neither requires nor links the two
                ' identifiers.
                Me.externalIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:relationships_2018_2.lists.webservices.netsuite.com")>  _
    Public Class JobType
        Inherits Record
        
        Private nameField As String
        
        ''' <summary>
        ''' Holds only a RecordRef, not a nested JobType, so the serializer writes a reference
        ''' element and no embedded record.
        ''' </summary>
        Private parentField As RecordRef
        
        Private isInactiveField As Boolean
        
        ''' <summary>
        ''' Same Specified pairing as in JobStatus; without it an explicit False is not sent.
        ''' </summary>
        Private isInactiveFieldSpecified As Boolean
        
        Private internalIdField As String
        
        Private externalIdField As String
        
        '''<remarks/>
        Public Property name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property parent() As RecordRef
            Get
                Return Me.parentField
            End Get
            Set
                ' No check stops a job type from being given a reference to itself as parent.
                Me.parentField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property isInactive() As Boolean
            Get
                Return Me.isInactiveField
            End Get
            Set
                Me.isInactiveField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property isInactiveSpecified() As Boolean
            Get
                Return Me.isInactiveFieldSpecified
            End Get
            Set
                ' XmlIgnore keeps this flag out of the XML; it only steers whether isInactive is
                ' written.
                Me.isInactiveFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property internalId() As String
            Get
                Return Me.internalIdField
            End Get
            Set
                ' Written as an XML attribute because of XmlAttribute, so it appears on the
                ' record's start tag.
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
                ' Written as an XML attribute because of XmlAttribute; Nothing omits it from the
                ' start tag.
                Me.externalIdField = value
            End Set
        End Property
    End Class
    
End Namespace
