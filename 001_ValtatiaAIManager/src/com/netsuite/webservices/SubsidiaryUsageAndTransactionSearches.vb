' Defines search request types for the NetSuite SOAP web service, which the XML serializer turns
' into request elements. There are three kinds. Basic classes hold criteria on one record type.
' Join containers place a basic object next to criteria on related record types. Advanced wrappers
' pair a join container with a result-column row and saved-search attributes. The nesting runs
' from advanced wrapper to container to basic object, for example UsageSearchAdvanced.criteria to
' UsageSearch.basic to UsageSearchBasic. Every property simply stores to and reads from its
' backing field, so any criterion left Nothing is left out of the serialized request.
Namespace com.netsuite.webservices

    ''' <summary>
    ''' Holds criteria on subsidiary records. Each property carries one criterion object, typed by
    ''' the kind of value it matches. String fields hold text such as city or zip. Multi-select
    ''' fields hold record references such as currency or nexus. Double, long, date and boolean
    ''' fields hold numbers, dates and flags, and an enum multi-select holds country. The attributes
    ''' make the class serializable, make the debugger step over its accessors, open it in code view
    ''' and place its XML type in the common platform namespace.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Public Class SubsidiarySearchBasic
        Inherits SearchRecordBasic

        ''' <summary>
        ''' Every backing field starts as Nothing and changes only through its matching property.
        ''' The constructor sets none of them.
        ''' </summary>
        Private accountingBookField As SearchMultiSelectField

        Private accountingBookCurrencyField As SearchMultiSelectField

        Private addressField As SearchStringField

        Private cityField As SearchStringField

        ''' <summary>
        ''' Country is the only criterion in this class held as an enum multi-select field, so its
        ''' values come from a fixed enumeration rather than record references.
        ''' </summary>
        Private countryField As SearchEnumMultiSelectField

        Private currencyField As SearchMultiSelectField

        Private effectiveFromField As SearchDateField

        Private emailField As SearchStringField

        ''' <summary>
        ''' External ID is held twice: as a multi-select of references here and as a string
        ''' criterion in externalIdString. The two are independent, so setting one leaves the other
        ''' as it was.
        ''' </summary>
        Private externalIdField As SearchMultiSelectField

        Private externalIdStringField As SearchStringField

        Private faxField As SearchStringField

        ''' <summary>
        ''' Internal ID likewise has a reference form here and a long form in internalIdNumber.
        ''' Neither property updates the other.
        ''' </summary>
        Private internalIdField As SearchMultiSelectField

        Private internalIdNumberField As SearchLongField

        ''' <summary>
        ''' isElimination and isInactive are the boolean criteria of this class.
        ''' </summary>
        Private isEliminationField As SearchBooleanField

        Private isInactiveField As SearchBooleanField

        Private legalNameField As SearchStringField

        Private nameField As SearchStringField

        Private nameNoHierarchyField As SearchStringField

        Private nexusField As SearchMultiSelectField

        Private phoneField As SearchStringField

        ''' <summary>
        ''' The purchase order and receipt amount, quantity and quantity-difference criteria all use
        ''' double fields, so their values may be fractional.
        ''' </summary>
        Private purchaseOrderAmountField As SearchDoubleField

        Private purchaseOrderQuantityField As SearchDoubleField

        Private purchaseOrderQuantityDiffField As SearchDoubleField

        Private receiptAmountField As SearchDoubleField

        Private receiptQuantityField As SearchDoubleField

        Private receiptQuantityDiffField As SearchDoubleField

        Private stateField As SearchStringField

        Private taxEngineField As SearchMultiSelectField

        Private taxIdNumField As SearchStringField

        Private taxRegistrationNumberField As SearchStringField

        Private tranPrefixField As SearchStringField

        Private urlField As SearchStringField

        Private validUntilField As SearchDateField

        Private zipField As SearchStringField

        ''' <summary>
        ''' Custom field criteria are kept as an array of SearchCustomField, the only collection
        ''' member in this class. Its XML form is set by the attribute on customFieldList.
        ''' </summary>
        Private customFieldListField() As SearchCustomField

        ''' <summary>
        ''' Only runs the base constructor. Every criterion starts as Nothing, so a new object
        ''' serializes with no criteria until properties are set.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Each property below passes straight through to its backing field with no validation,
        ''' conversion or null check. The XML serializer leaves out null element members, so
        ''' assigning Nothing removes that criterion from the request.
        ''' </summary>
        Public Property accountingBook() As SearchMultiSelectField
            Get
                Return Me.accountingBookField
            End Get
            Set
                Me.accountingBookField = value
            End Set
        End Property

        Public Property accountingBookCurrency() As SearchMultiSelectField
            Get
                Return Me.accountingBookCurrencyField
            End Get
            Set
                Me.accountingBookCurrencyField = value
            End Set
        End Property

        Public Property address() As SearchStringField
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
            End Set
        End Property

        Public Property city() As SearchStringField
            Get
                Return Me.cityField
            End Get
            Set
                Me.cityField = value
            End Set
        End Property

        Public Property country() As SearchEnumMultiSelectField
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
            End Set
        End Property

        Public Property currency() As SearchMultiSelectField
            Get
                Return Me.currencyField
            End Get
            Set
                Me.currencyField = value
            End Set
        End Property

        Public Property effectiveFrom() As SearchDateField
            Get
                Return Me.effectiveFromField
            End Get
            Set
                Me.effectiveFromField = value
            End Set
        End Property

        Public Property email() As SearchStringField
            Get
                Return Me.emailField
            End Get
            Set
                Me.emailField = value
            End Set
        End Property

        Public Property externalId() As SearchMultiSelectField
            Get
                Return Me.externalIdField
            End Get
            Set
                Me.externalIdField = value
            End Set
        End Property

        Public Property externalIdString() As SearchStringField
            Get
                Return Me.externalIdStringField
            End Get
            Set
                Me.externalIdStringField = value
            End Set
        End Property

        Public Property fax() As SearchStringField
            Get
                Return Me.faxField
            End Get
            Set
                Me.faxField = value
            End Set
        End Property

        Public Property internalId() As SearchMultiSelectField
            Get
                Return Me.internalIdField
            End Get
            Set
                Me.internalIdField = value
            End Set
        End Property

        Public Property internalIdNumber() As SearchLongField
            Get
                Return Me.internalIdNumberField
            End Get
            Set
                Me.internalIdNumberField = value
            End Set
        End Property

        Public Property isElimination() As SearchBooleanField
            Get
                Return Me.isEliminationField
            End Get
            Set
                Me.isEliminationField = value
            End Set
        End Property

        Public Property isInactive() As SearchBooleanField
            Get
                Return Me.isInactiveField
            End Get
            Set
                Me.isInactiveField = value
            End Set
        End Property

        Public Property legalName() As SearchStringField
            Get
                Return Me.legalNameField
            End Get
            Set
                Me.legalNameField = value
            End Set
        End Property

        Public Property name() As SearchStringField
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property

        ''' <summary>
        ''' nameNoHierarchy is a separate string criterion from name. Setting one does not change
        ''' the other.
        ''' </summary>
        Public Property nameNoHierarchy() As SearchStringField
            Get
                Return Me.nameNoHierarchyField
            End Get
            Set
                Me.nameNoHierarchyField = value
            End Set
        End Property

        Public Property nexus() As SearchMultiSelectField
            Get
                Return Me.nexusField
            End Get
            Set
                Me.nexusField = value
            End Set
        End Property

        Public Property phone() As SearchStringField
            Get
                Return Me.phoneField
            End Get
            Set
                Me.phoneField = value
            End Set
        End Property

        Public Property purchaseOrderAmount() As SearchDoubleField
            Get
                Return Me.purchaseOrderAmountField
            End Get
            Set
                Me.purchaseOrderAmountField = value
            End Set
        End Property

        Public Property purchaseOrderQuantity() As SearchDoubleField
            Get
                Return Me.purchaseOrderQuantityField
            End Get
            Set
                Me.purchaseOrderQuantityField = value
            End Set
        End Property

        Public Property purchaseOrderQuantityDiff() As SearchDoubleField
            Get
                Return Me.purchaseOrderQuantityDiffField
            End Get
            Set
                Me.purchaseOrderQuantityDiffField = value
            End Set
        End Property

        Public Property receiptAmount() As SearchDoubleField
            Get
                Return Me.receiptAmountField
            End Get
            Set
                Me.receiptAmountField = value
            End Set
        End Property

        Public Property receiptQuantity() As SearchDoubleField
            Get
                Return Me.receiptQuantityField
            End Get
            Set
                Me.receiptQuantityField = value
            End Set
        End Property

        Public Property receiptQuantityDiff() As SearchDoubleField
            Get
                Return Me.receiptQuantityDiffField
            End Get
            Set
                Me.receiptQuantityDiffField = value
            End Set
        End Property

        ''' <summary>
        ''' The state criterion is a plain string field, unlike country, which is an enum
        ''' multi-select.
        ''' </summary>
        Public Property state() As SearchStringField
            Get
                Return Me.stateField
            End Get
            Set
                Me.stateField = value
            End Set
        End Property

        Public Property taxEngine() As SearchMultiSelectField
            Get
                Return Me.taxEngineField
            End Get
            Set
                Me.taxEngineField = value
            End Set
        End Property

        Public Property taxIdNum() As SearchStringField
            Get
                Return Me.taxIdNumField
            End Get
            Set
                Me.taxIdNumField = value
            End Set
        End Property

        Public Property taxRegistrationNumber() As SearchStringField
            Get
                Return Me.taxRegistrationNumberField
            End Get
            Set
                Me.taxRegistrationNumberField = value
            End Set
        End Property

        Public Property tranPrefix() As SearchStringField
            Get
                Return Me.tranPrefixField
            End Get
            Set
                Me.tranPrefixField = value
            End Set
        End Property

        Public Property url() As SearchStringField
            Get
                Return Me.urlField
            End Get
            Set
                Me.urlField = value
            End Set
        End Property

        Public Property validUntil() As SearchDateField
            Get
                Return Me.validUntilField
            End Get
            Set
                Me.validUntilField = value
            End Set
        End Property

        Public Property zip() As SearchStringField
            Get
                Return Me.zipField
            End Get
            Set
                Me.zipField = value
            End Set
        End Property

        ''' <summary>
        ''' The array serializes as a customFieldList element with one customField child per entry.
        ''' The children are placed in the core platform namespace rather than this class's common
        ''' namespace. Because IsNullable is False, a null entry is not written as a nil element. A
        ''' null array leaves customFieldList out entirely, while an empty array writes an empty
        ''' customFieldList element.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("customField", [Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com", IsNullable:=False)>  _
        Public Property customFieldList() As SearchCustomField()
            Get
                Return Me.customFieldListField
            End Get
            Set
                Me.customFieldListField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Advanced usage search, in the sales transactions namespace. It pairs a UsageSearch criteria
    ''' container with a UsageSearchRow of result columns and two saved-search identifiers.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sales_2018_2.transactions.webservices.netsuite.com")>  _
    Public Class UsageSearchAdvanced
        Inherits SearchRecord

        ''' <summary>
        ''' criteria holds the join container defined next. columns holds the row that picks the
        ''' result columns.
        ''' </summary>
        Private criteriaField As UsageSearch

        Private columnsField As UsageSearchRow

        ''' <summary>
        ''' Both saved-search identifiers are plain strings. Nothing here checks that they agree
        ''' with each other or with criteria.
        ''' </summary>
        Private savedSearchIdField As String

        Private savedSearchScriptIdField As String

        ''' <summary>
        ''' Only runs the base constructor, so criteria, columns and both saved-search identifiers
        ''' all start as Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' criteria and columns are independent, so setting one neither creates nor fills the
        ''' other.
        ''' </summary>
        Public Property criteria() As UsageSearch
            Get
                Return Me.criteriaField
            End Get
            Set
                Me.criteriaField = value
            End Set
        End Property

        Public Property columns() As UsageSearchRow
            Get
                Return Me.columnsField
            End Get
            Set
                Me.columnsField = value
            End Set
        End Property

        ''' <summary>
        ''' Serialized as an XML attribute on this element rather than as a child element. When it
        ''' is Nothing, the attribute is left out.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property savedSearchId() As String
            Get
                Return Me.savedSearchIdField
            End Get
            Set
                Me.savedSearchIdField = value
            End Set
        End Property

        ''' <summary>
        ''' Also written as an attribute and left out when Nothing. It can be set together with
        ''' savedSearchId, since neither setter clears the other.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property savedSearchScriptId() As String
            Get
                Return Me.savedSearchScriptIdField
            End Get
            Set
                Me.savedSearchScriptIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Join container for usage searches. basic holds criteria on the usage record itself, and each
    ''' Join property holds criteria on a related record type.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sales_2018_2.transactions.webservices.netsuite.com")>  _
    Public Class UsageSearch
        Inherits SearchRecord

        Private basicField As UsageSearchBasic

        Private customerJoinField As CustomerSearchBasic

        Private itemJoinField As ItemSearchBasic

        ''' <summary>
        ''' subscriptionPlanJoin reuses ItemSearchBasic, the same type as itemJoin. In the XML the
        ''' two differ only by element name, so assigning criteria to the wrong one still compiles
        ''' but targets the other join.
        ''' </summary>
        Private subscriptionPlanJoinField As ItemSearchBasic

        ''' <summary>
        ''' Only runs the base constructor. Every join starts as Nothing and is written only once it
        ''' is assigned.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Holds the UsageSearchBasic criteria on the usage record. Left Nothing, no basic element
        ''' is written.
        ''' </summary>
        Public Property basic() As UsageSearchBasic
            Get
                Return Me.basicField
            End Get
            Set
                Me.basicField = value
            End Set
        End Property

        ''' <summary>
        ''' Holds criteria on the customer related to each usage record, using the
        ''' CustomerSearchBasic type.
        ''' </summary>
        Public Property customerJoin() As CustomerSearchBasic
            Get
                Return Me.customerJoinField
            End Get
            Set
                Me.customerJoinField = value
            End Set
        End Property

        Public Property itemJoin() As ItemSearchBasic
            Get
                Return Me.itemJoinField
            End Get
            Set
                Me.itemJoinField = value
            End Set
        End Property

        Public Property subscriptionPlanJoin() As ItemSearchBasic
            Get
                Return Me.subscriptionPlanJoinField
            End Get
            Set
                Me.subscriptionPlanJoinField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Basic criteria for usage records, in the common namespace like SubsidiarySearchBasic.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Public Class UsageSearchBasic
        Inherits SearchRecordBasic

        ''' <summary>
        ''' This customer criterion is a multi-select of references on the usage record itself. It
        ''' is separate from UsageSearch.customerJoin, which holds criteria on the related
        ''' customer's own fields.
        ''' </summary>
        Private customerField As SearchMultiSelectField

        Private dateField As SearchDateField

        Private externalIdField As SearchMultiSelectField

        Private externalIdStringField As SearchStringField

        Private internalIdField As SearchMultiSelectField

        Private internalIdNumberField As SearchLongField

        ''' <summary>
        ''' item, subscription, subscriptionLine and subscriptionPlan are all reference criteria
        ''' held as multi-select fields.
        ''' </summary>
        Private itemField As SearchMultiSelectField

        Private memoField As SearchStringField

        ''' <summary>
        ''' quantity is the only numeric criterion in this class, held as a double field.
        ''' </summary>
        Private quantityField As SearchDoubleField

        Private subscriptionField As SearchMultiSelectField

        Private subscriptionLineField As SearchMultiSelectField

        Private subscriptionPlanField As SearchMultiSelectField

        ''' <summary>
        ''' Only runs the base constructor. All of the usage criteria start as Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        Public Property customer() As SearchMultiSelectField
            Get
                Return Me.customerField
            End Get
            Set
                Me.customerField = value
            End Set
        End Property

        ''' <summary>
        ''' The brackets are needed because Date is a Visual Basic keyword. The XML serializer still
        ''' uses the member name, so the element is written as date.
        ''' </summary>
        Public Property [date]() As SearchDateField
            Get
                Return Me.dateField
            End Get
            Set
                Me.dateField = value
            End Set
        End Property

        Public Property externalId() As SearchMultiSelectField
            Get
                Return Me.externalIdField
            End Get
            Set
                Me.externalIdField = value
            End Set
        End Property

        Public Property externalIdString() As SearchStringField
            Get
                Return Me.externalIdStringField
            End Get
            Set
                Me.externalIdStringField = value
            End Set
        End Property

        Public Property internalId() As SearchMultiSelectField
            Get
                Return Me.internalIdField
            End Get
            Set
                Me.internalIdField = value
            End Set
        End Property

        Public Property internalIdNumber() As SearchLongField
            Get
                Return Me.internalIdNumberField
            End Get
            Set
                Me.internalIdNumberField = value
            End Set
        End Property

        Public Property item() As SearchMultiSelectField
            Get
                Return Me.itemField
            End Get
            Set
                Me.itemField = value
            End Set
        End Property

        Public Property memo() As SearchStringField
            Get
                Return Me.memoField
            End Get
            Set
                Me.memoField = value
            End Set
        End Property

        Public Property quantity() As SearchDoubleField
            Get
                Return Me.quantityField
            End Get
            Set
                Me.quantityField = value
            End Set
        End Property

        Public Property subscription() As SearchMultiSelectField
            Get
                Return Me.subscriptionField
            End Get
            Set
                Me.subscriptionField = value
            End Set
        End Property

        Public Property subscriptionLine() As SearchMultiSelectField
            Get
                Return Me.subscriptionLineField
            End Get
            Set
                Me.subscriptionLineField = value
            End Set
        End Property

        Public Property subscriptionPlan() As SearchMultiSelectField
            Get
                Return Me.subscriptionPlanField
            End Get
            Set
                Me.subscriptionPlanField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Advanced accounting transaction search with the same shape as UsageSearchAdvanced: a
    ''' criteria container, a column row and two saved-search attributes.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sales_2018_2.transactions.webservices.netsuite.com")>  _
    Public Class AccountingTransactionSearchAdvanced
        Inherits SearchRecord

        ''' <summary>
        ''' criteria takes the AccountingTransactionSearch container declared below. columns takes
        ''' an AccountingTransactionSearchRow.
        ''' </summary>
        Private criteriaField As AccountingTransactionSearch

        Private columnsField As AccountingTransactionSearchRow

        Private savedSearchIdField As String

        Private savedSearchScriptIdField As String

        ''' <summary>
        ''' Only runs the base constructor, so all four members start as Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        Public Property criteria() As AccountingTransactionSearch
            Get
                Return Me.criteriaField
            End Get
            Set
                Me.criteriaField = value
            End Set
        End Property

        Public Property columns() As AccountingTransactionSearchRow
            Get
                Return Me.columnsField
            End Get
            Set
                Me.columnsField = value
            End Set
        End Property

        ''' <summary>
        ''' Written as an XML attribute, and left out when it is Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property savedSearchId() As String
            Get
                Return Me.savedSearchIdField
            End Get
            Set
                Me.savedSearchIdField = value
            End Set
        End Property

        ''' <summary>
        ''' Also written as an attribute. It is set independently of savedSearchId.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property savedSearchScriptId() As String
            Get
                Return Me.savedSearchScriptIdField
            End Get
            Set
                Me.savedSearchScriptIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Join container for accounting transaction searches. It holds basic criteria plus joins to
    ''' account, RevRecSchedule and transaction criteria.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sales_2018_2.transactions.webservices.netsuite.com")>  _
    Public Class AccountingTransactionSearch
        Inherits SearchRecord

        Private basicField As AccountingTransactionSearchBasic

        Private accountJoinField As AccountSearchBasic

        ''' <summary>
        ''' The RevRecSchedule join uses RevRecScheduleSearchBasic, which is declared next in this
        ''' file.
        ''' </summary>
        Private revRecScheduleJoinField As RevRecScheduleSearchBasic

        Private transactionJoinField As TransactionSearchBasic

        ''' <summary>
        ''' Only runs the base constructor. The basic criteria and all three joins start as Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Holds criteria on the accounting transaction itself. The three joins beside it hold
        ''' criteria on related records.
        ''' </summary>
        Public Property basic() As AccountingTransactionSearchBasic
            Get
                Return Me.basicField
            End Get
            Set
                Me.basicField = value
            End Set
        End Property

        Public Property accountJoin() As AccountSearchBasic
            Get
                Return Me.accountJoinField
            End Get
            Set
                Me.accountJoinField = value
            End Set
        End Property

        Public Property revRecScheduleJoin() As RevRecScheduleSearchBasic
            Get
                Return Me.revRecScheduleJoinField
            End Get
            Set
                Me.revRecScheduleJoinField = value
            End Set
        End Property

        ''' <summary>
        ''' Holds transaction criteria through TransactionSearchBasic, kept apart from the basic
        ''' criteria above.
        ''' </summary>
        Public Property transactionJoin() As TransactionSearchBasic
            Get
                Return Me.transactionJoinField
            End Get
            Set
                Me.transactionJoinField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Basic criteria for RevRecSchedule records. Like the other basic classes, it extends
    ''' SearchRecordBasic and lives in the common namespace. It mixes reference, enum, double, long,
    ''' date, string and boolean criteria.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Public Class RevRecScheduleSearchBasic
        Inherits SearchRecordBasic

        Private accountingBookField As SearchMultiSelectField

        ''' <summary>
        ''' amorStatus and amorType are enum multi-select criteria. Every other multi-select
        ''' criterion in this class is a multi-select of references.
        ''' </summary>
        Private amorStatusField As SearchEnumMultiSelectField

        Private amortizedAmountField As SearchDoubleField

        Private amorTypeField As SearchEnumMultiSelectField

        ''' <summary>
        ''' amount, amortizedAmount, deferredAmount and initialAmt are all double criteria, so
        ''' fractional values are allowed.
        ''' </summary>
        Private amountField As SearchDoubleField

        Private currencyField As SearchMultiSelectField

        Private deferredAmountField As SearchDoubleField

        Private destAcctField As SearchMultiSelectField

        Private externalIdField As SearchMultiSelectField

        Private externalIdStringField As SearchStringField

        Private initialAmtField As SearchDoubleField

        Private internalIdField As SearchMultiSelectField

        Private internalIdNumberField As SearchLongField

        Private isRecognizedField As SearchBooleanField

        Private jeDocField As SearchMultiSelectField

        Private nameField As SearchStringField

        ''' <summary>
        ''' pctComplete and pctRecognition are double criteria.
        ''' </summary>
        Private pctCompleteField As SearchDoubleField

        Private pctRecognitionField As SearchDoubleField

        ''' <summary>
        ''' periodOffset, scheduleNumber and startOffset are long criteria, so they take whole
        ''' numbers only.
        ''' </summary>
        Private periodOffsetField As SearchLongField

        Private postPeriodField As SearchMultiSelectField

        Private schedDateField As SearchDateField

        ''' <summary>
        ''' scheduleNumber has a long form here and a string form in scheduleNumberText. The two are
        ''' independent.
        ''' </summary>
        Private scheduleNumberField As SearchLongField

        Private scheduleNumberTextField As SearchStringField

        Private sourceAcctField As SearchMultiSelectField

        Private srcTranPostPeriodField As SearchMultiSelectField

        Private srcTranTypeField As SearchMultiSelectField

        Private startOffsetField As SearchLongField

        Private templateNameField As SearchStringField

        ''' <summary>
        ''' useForeignAmounts and isRecognized are the boolean criteria of this class.
        ''' </summary>
        Private useForeignAmountsField As SearchBooleanField

        ''' <summary>
        ''' Only runs the base constructor. Every RevRecSchedule criterion starts as Nothing until
        ''' its property is set.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' As in the other classes, each property below simply stores to or reads its field. A
        ''' criterion left Nothing is left out of the XML.
        ''' </summary>
        Public Property accountingBook() As SearchMultiSelectField
            Get
                Return Me.accountingBookField
            End Get
            Set
                Me.accountingBookField = value
            End Set
        End Property

        Public Property amorStatus() As SearchEnumMultiSelectField
            Get
                Return Me.amorStatusField
            End Get
            Set
                Me.amorStatusField = value
            End Set
        End Property

        Public Property amortizedAmount() As SearchDoubleField
            Get
                Return Me.amortizedAmountField
            End Get
            Set
                Me.amortizedAmountField = value
            End Set
        End Property

        Public Property amorType() As SearchEnumMultiSelectField
            Get
                Return Me.amorTypeField
            End Get
            Set
                Me.amorTypeField = value
            End Set
        End Property

        Public Property amount() As SearchDoubleField
            Get
                Return Me.amountField
            End Get
            Set
                Me.amountField = value
            End Set
        End Property

        Public Property currency() As SearchMultiSelectField
            Get
                Return Me.currencyField
            End Get
            Set
                Me.currencyField = value
            End Set
        End Property

        Public Property deferredAmount() As SearchDoubleField
            Get
                Return Me.deferredAmountField
            End Get
            Set
                Me.deferredAmountField = value
            End Set
        End Property

        Public Property destAcct() As SearchMultiSelectField
            Get
                Return Me.destAcctField
            End Get
            Set
                Me.destAcctField = value
            End Set
        End Property

        Public Property externalId() As SearchMultiSelectField
            Get
                Return Me.externalIdField
            End Get
            Set
                Me.externalIdField = value
            End Set
        End Property

        Public Property externalIdString() As SearchStringField
            Get
                Return Me.externalIdStringField
            End Get
            Set
                Me.externalIdStringField = value
            End Set
        End Property

        Public Property initialAmt() As SearchDoubleField
            Get
                Return Me.initialAmtField
            End Get
            Set
                Me.initialAmtField = value
            End Set
        End Property

        Public Property internalId() As SearchMultiSelectField
            Get
                Return Me.internalIdField
            End Get
            Set
                Me.internalIdField = value
            End Set
        End Property

        Public Property internalIdNumber() As SearchLongField
            Get
                Return Me.internalIdNumberField
            End Get
            Set
                Me.internalIdNumberField = value
            End Set
        End Property

        Public Property isRecognized() As SearchBooleanField
            Get
                Return Me.isRecognizedField
            End Get
            Set
                Me.isRecognizedField = value
            End Set
        End Property

        Public Property jeDoc() As SearchMultiSelectField
            Get
                Return Me.jeDocField
            End Get
            Set
                Me.jeDocField = value
            End Set
        End Property

        Public Property name() As SearchStringField
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property

        Public Property pctComplete() As SearchDoubleField
            Get
                Return Me.pctCompleteField
            End Get
            Set
                Me.pctCompleteField = value
            End Set
        End Property

        Public Property pctRecognition() As SearchDoubleField
            Get
                Return Me.pctRecognitionField
            End Get
            Set
                Me.pctRecognitionField = value
            End Set
        End Property

        Public Property periodOffset() As SearchLongField
            Get
                Return Me.periodOffsetField
            End Get
            Set
                Me.periodOffsetField = value
            End Set
        End Property

        Public Property postPeriod() As SearchMultiSelectField
            Get
                Return Me.postPeriodField
            End Get
            Set
                Me.postPeriodField = value
            End Set
        End Property

        Public Property schedDate() As SearchDateField
            Get
                Return Me.schedDateField
            End Get
            Set
                Me.schedDateField = value
            End Set
        End Property

        Public Property scheduleNumber() As SearchLongField
            Get
                Return Me.scheduleNumberField
            End Get
            Set
                Me.scheduleNumberField = value
            End Set
        End Property

        Public Property scheduleNumberText() As SearchStringField
            Get
                Return Me.scheduleNumberTextField
            End Get
            Set
                Me.scheduleNumberTextField = value
            End Set
        End Property

        Public Property sourceAcct() As SearchMultiSelectField
            Get
                Return Me.sourceAcctField
            End Get
            Set
                Me.sourceAcctField = value
            End Set
        End Property

        Public Property srcTranPostPeriod() As SearchMultiSelectField
            Get
                Return Me.srcTranPostPeriodField
            End Get
            Set
                Me.srcTranPostPeriodField = value
            End Set
        End Property

        Public Property srcTranType() As SearchMultiSelectField
            Get
                Return Me.srcTranTypeField
            End Get
            Set
                Me.srcTranTypeField = value
            End Set
        End Property

        Public Property startOffset() As SearchLongField
            Get
                Return Me.startOffsetField
            End Get
            Set
                Me.startOffsetField = value
            End Set
        End Property

        Public Property templateName() As SearchStringField
            Get
                Return Me.templateNameField
            End Get
            Set
                Me.templateNameField = value
            End Set
        End Property

        Public Property useForeignAmounts() As SearchBooleanField
            Get
                Return Me.useForeignAmountsField
            End Get
            Set
                Me.useForeignAmountsField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Advanced transaction search with the same four members as the other advanced wrappers, in
    ''' the sales transactions namespace.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sales_2018_2.transactions.webservices.netsuite.com")>  _
    Public Class TransactionSearchAdvanced
        Inherits SearchRecord

        ''' <summary>
        ''' criteria takes a TransactionSearch container, and columns takes a TransactionSearchRow
        ''' naming the result columns.
        ''' </summary>
        Private criteriaField As TransactionSearch

        Private columnsField As TransactionSearchRow

        Private savedSearchIdField As String

        Private savedSearchScriptIdField As String

        ''' <summary>
        ''' Only runs the base constructor, so criteria, columns and both saved-search identifiers
        ''' start as Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        Public Property criteria() As TransactionSearch
            Get
                Return Me.criteriaField
            End Get
            Set
                Me.criteriaField = value
            End Set
        End Property

        Public Property columns() As TransactionSearchRow
            Get
                Return Me.columnsField
            End Get
            Set
                Me.columnsField = value
            End Set
        End Property

        ''' <summary>
        ''' Written as an XML attribute on this element, and left out when Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property savedSearchId() As String
            Get
                Return Me.savedSearchIdField
            End Get
            Set
                Me.savedSearchIdField = value
            End Set
        End Property

        ''' <summary>
        ''' Also written as an attribute. Setting it leaves savedSearchId unchanged.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property savedSearchScriptId() As String
            Get
                Return Me.savedSearchScriptIdField
            End Get
            Set
                Me.savedSearchScriptIdField = value
            End Set
        End Property
    End Class
End Namespace
