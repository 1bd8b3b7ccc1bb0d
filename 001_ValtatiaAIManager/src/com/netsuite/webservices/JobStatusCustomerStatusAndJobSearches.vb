' Builds the XML request shapes for searching job statuses, customer statuses and jobs, plus the
' project task filter set that a job search can join to. Each class is only private fields behind
' get/set properties, with no logic of its own. The types nest: an Advanced class holds a criteria
' object, a columns row and two saved-search strings. A criteria class holds a basic filter set
' plus join filter sets typed to other records' Basic classes. The XmlSerializer walks this tree,
' writes each non-Nothing property as an element named after the property and each saved-search
' string as an attribute, and leaves out anything unset, so callers fill in only what they filter
' on.
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.ComponentModel

Imports System.Xml.Serialization

Namespace com.netsuite.webservices

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:relationships_2018_2.lists.webservices.netsuite.com")> _
    Partial Public Class JobStatusSearchAdvanced
        Inherits SearchRecord

        ''' <summary>
        ''' Backing store for criteria. It starts as Nothing, and while it stays Nothing no criteria
        ''' element is written, so the request carries only columns and any saved-search attributes.
        ''' </summary>
        Private criteriaField As JobStatusSearch

        ''' <summary>
        ''' Backing store for columns, typed to the JobStatusSearchRow shape. The object is held by
        ''' reference, so changes made to it after assignment still appear when this instance is
        ''' serialized.
        ''' </summary>
        Private columnsField As JobStatusSearchRow

        ''' <summary>
        ''' A plain string rather than a filter object, because its property is mapped to an XML
        ''' attribute instead of a child element.
        ''' </summary>
        Private savedSearchIdField As String

        ''' <summary>
        ''' A second attribute-mapped string, independent of savedSearchIdField. Nothing in this
        ''' class stops both from being set at once or checks either one's format.
        ''' </summary>
        Private savedSearchScriptIdField As String

        ''' <summary>
        ''' A read/write pair with no validation. Assigning Nothing is accepted and simply removes
        ''' the criteria element from the serialized output.
        ''' </summary>
        Public Property criteria() As JobStatusSearch
            Get
                Return Me.criteriaField
            End Get
            Set(ByVal value As JobStatusSearch)
                ' The incoming object is stored as is, so one JobStatusSearch shared by two
                ' Advanced instances is serialized in both.
                Me.criteriaField = value
            End Set
        End Property

        ''' <summary>
        ''' Written as a columns element after criteria when both are set. Assigning Nothing drops
        ''' it without affecting criteria.
        ''' </summary>
        Public Property columns() As JobStatusSearchRow
            Get
                Return Me.columnsField
            End Get
            Set(ByVal value As JobStatusSearchRow)
                Me.columnsField = value
            End Set
        End Property

        ''' <summary>
        ''' XmlAttribute turns this into an attribute on this object's own element. For example,
        ''' setting "42" yields savedSearchId="42", and Nothing writes no attribute at all.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property savedSearchId() As String
            Get
                Return Me.savedSearchIdField
            End Get
            Set(ByVal value As String)
                Me.savedSearchIdField = value
            End Set
        End Property

        ''' <summary>
        ''' Also written as an attribute. The class passes the text through with no trimming or
        ''' checking, and any check on the saved-search reference happens outside this class.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property savedSearchScriptId() As String
            Get
                Return Me.savedSearchScriptIdField
            End Get
            Set(ByVal value As String)
                Me.savedSearchScriptIdField = value
            End Set
        End Property
    End Class


    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:relationships_2018_2.lists.webservices.netsuite.com")> _
    Partial Public Class JobStatusSearch
        Inherits SearchRecord

        ''' <summary>
        ''' Backing store for the record's own field filters. Its type is declared in the common
        ''' platform namespace, while this container's type is in the relationships namespace.
        ''' </summary>
        Private basicField As JobStatusSearchBasic

        ''' <summary>
        ''' Holds an EmployeeSearchBasic filter set. CustomerStatusSearch reuses the same type for
        ''' its own userJoin.
        ''' </summary>
        Private userJoinField As EmployeeSearchBasic

        ''' <summary>
        ''' If basic is left unset, no basic element is written, so a JobStatusSearch with only
        ''' userJoin filled serializes with just that join.
        ''' </summary>
        Public Property basic() As JobStatusSearchBasic
            Get
                Return Me.basicField
            End Get
            Set(ByVal value As JobStatusSearchBasic)
                Me.basicField = value
            End Set
        End Property

        ''' <summary>
        ''' The setter keeps the caller's object. Sharing one EmployeeSearchBasic between several
        ''' searches means an edit to it changes every one of them.
        ''' </summary>
        Public Property userJoin() As EmployeeSearchBasic
            Get
                Return Me.userJoinField
            End Get
            Set(ByVal value As EmployeeSearchBasic)
                Me.userJoinField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")> _
    Partial Public Class JobStatusSearchBasic
        Inherits SearchRecordBasic

        ''' <summary>
        ''' Every field here starts as Nothing and only assigned ones reach the XML. An instance
        ''' with none set serializes with none of these children.
        ''' </summary>
        Private descriptionField As SearchStringField

        ''' <summary>
        ''' externalId takes a multi-select filter, while externalIdStringField takes a string
        ''' filter. They are separate properties, and either, both or neither may be set.
        ''' </summary>
        Private externalIdField As SearchMultiSelectField

        Private externalIdStringField As SearchStringField

        ''' <summary>
        ''' The same split as the external id pair: internalIdField is a multi-select filter and
        ''' internalIdNumberField a SearchLongField. Nothing here keeps the two consistent with each
        ''' other.
        ''' </summary>
        Private internalIdField As SearchMultiSelectField

        Private internalIdNumberField As SearchLongField

        ''' <summary>
        ''' When this is Nothing the isInactive element is absent from the XML, which differs from
        ''' sending a boolean filter that is present.
        ''' </summary>
        Private isInactiveField As SearchBooleanField

        ''' <summary>
        ''' Unlike CustomerStatusSearchBasic, this class has no includeInLeadReports or probability
        ''' filter, so only the fields declared here can be sent for job statuses.
        ''' </summary>
        Private nameField As SearchStringField

        ''' <summary>
        ''' When no Order is given, the serializer's element order follows the property order, so
        ''' moving properties in this class can reorder the output XML.
        ''' </summary>
        Public Property description() As SearchStringField
            Get
                Return Me.descriptionField
            End Get
            Set(ByVal value As SearchStringField)
                Me.descriptionField = value
            End Set
        End Property

        ''' <summary>
        ''' Typed SearchMultiSelectField, the same filter type as internalId, not a string filter.
        ''' </summary>
        Public Property externalId() As SearchMultiSelectField
            Get
                Return Me.externalIdField
            End Get
            Set(ByVal value As SearchMultiSelectField)
                Me.externalIdField = value
            End Set
        End Property

        ''' <summary>
        ''' The string-typed counterpart of externalId. Setting both produces two sibling elements,
        ''' externalId then externalIdString.
        ''' </summary>
        Public Property externalIdString() As SearchStringField
            Get
                Return Me.externalIdStringField
            End Get
            Set(ByVal value As SearchStringField)
                Me.externalIdStringField = value
            End Set
        End Property

        Public Property internalId() As SearchMultiSelectField
            Get
                Return Me.internalIdField
            End Get
            Set(ByVal value As SearchMultiSelectField)
                Me.internalIdField = value
            End Set
        End Property

        ''' <summary>
        ''' Takes a SearchLongField, so it differs from internalId in filter type even though both
        ''' concern the internal id.
        ''' </summary>
        Public Property internalIdNumber() As SearchLongField
            Get
                Return Me.internalIdNumberField
            End Get
            Set(ByVal value As SearchLongField)
                Me.internalIdNumberField = value
            End Set
        End Property

        Public Property isInactive() As SearchBooleanField
            Get
                Return Me.isInactiveField
            End Get
            Set(ByVal value As SearchBooleanField)
                Me.isInactiveField = value
            End Set
        End Property

        ''' <summary>
        ''' Last property in this class, so when set its name element comes after all the other
        ''' filters here.
        ''' </summary>
        Public Property name() As SearchStringField
            Get
                Return Me.nameField
            End Get
            Set(ByVal value As SearchStringField)
                Me.nameField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:relationships_2018_2.lists.webservices.netsuite.com")> _
    Partial Public Class CustomerStatusSearchAdvanced
        Inherits SearchRecord

        ''' <summary>
        ''' Mirrors JobStatusSearchAdvanced field for field, with only the criteria and columns
        ''' types changed. The two classes share no code, so an edit to one does not reach the
        ''' other.
        ''' </summary>
        Private criteriaField As CustomerStatusSearch

        ''' <summary>
        ''' Typed to CustomerStatusSearchRow, so a JobStatusSearchRow cannot be assigned here even
        ''' though the slot has the same name.
        ''' </summary>
        Private columnsField As CustomerStatusSearchRow

        ''' <summary>
        ''' Written as an attribute by its property, not as an element. Nothing leaves the attribute
        ''' out.
        ''' </summary>
        Private savedSearchIdField As String

        Private savedSearchScriptIdField As String

        ''' <summary>
        ''' Accepts any CustomerStatusSearch, including one whose basic and userJoin are both
        ''' Nothing, which then serializes as an empty criteria element.
        ''' </summary>
        Public Property criteria() As CustomerStatusSearch
            Get
                Return Me.criteriaField
            End Get
            Set(ByVal value As CustomerStatusSearch)
                Me.criteriaField = value
            End Set
        End Property

        ''' <summary>
        ''' Independent of criteria. Either can be set without the other, and the class enforces no
        ''' combination.
        ''' </summary>
        Public Property columns() As CustomerStatusSearchRow
            Get
                Return Me.columnsField
            End Get
            Set(ByVal value As CustomerStatusSearchRow)
                Me.columnsField = value
            End Set
        End Property

        ''' <summary>
        ''' Maps to a savedSearchId attribute. Nothing omits the attribute, and any string set here
        ''' is written as given.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property savedSearchId() As String
            Get
                Return Me.savedSearchIdField
            End Get
            Set(ByVal value As String)
                Me.savedSearchIdField = value
            End Set
        End Property

        ''' <summary>
        ''' Maps to a savedSearchScriptId attribute alongside savedSearchId. The class does not
        ''' choose between them when both are set.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property savedSearchScriptId() As String
            Get
                Return Me.savedSearchScriptIdField
            End Get
            Set(ByVal value As String)
                Me.savedSearchScriptIdField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:relationships_2018_2.lists.webservices.netsuite.com")> _
    Partial Public Class CustomerStatusSearch
        Inherits SearchRecord

        ''' <summary>
        ''' Filter set of customer status fields, serialized as the basic element of this criteria
        ''' object.
        ''' </summary>
        Private basicField As CustomerStatusSearchBasic

        ''' <summary>
        ''' The same EmployeeSearchBasic join type as on JobStatusSearch, so one employee filter
        ''' object can be built and placed in either.
        ''' </summary>
        Private userJoinField As EmployeeSearchBasic

        ''' <summary>
        ''' Setting Nothing removes the basic element but leaves userJoin untouched.
        ''' </summary>
        Public Property basic() As CustomerStatusSearchBasic
            Get
                Return Me.basicField
            End Get
            Set(ByVal value As CustomerStatusSearchBasic)
                Me.basicField = value
            End Set
        End Property

        ''' <summary>
        ''' An unset userJoin writes no element, so no employee filter is sent.
        ''' </summary>
        Public Property userJoin() As EmployeeSearchBasic
            Get
                Return Me.userJoinField
            End Get
            Set(ByVal value As EmployeeSearchBasic)
                Me.userJoinField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")> _
    Partial Public Class CustomerStatusSearchBasic
        Inherits SearchRecordBasic

        ''' <summary>
        ''' Each field below defaults to Nothing, and only assigned filters reach the XML.
        ''' </summary>
        Private descriptionField As SearchStringField

        Private externalIdField As SearchMultiSelectField

        Private externalIdStringField As SearchStringField

        ''' <summary>
        ''' Boolean filter found only in the customer status shape; JobStatusSearchBasic has no
        ''' matching field.
        ''' </summary>
        Private includeInLeadReportsField As SearchBooleanField

        ''' <summary>
        ''' Multi-select filter that sits beside the long-typed internalIdNumberField. Both can be
        ''' set together and are written as two separate elements.
        ''' </summary>
        Private internalIdField As SearchMultiSelectField

        Private internalIdNumberField As SearchLongField

        Private isInactiveField As SearchBooleanField

        Private nameField As SearchStringField

        ''' <summary>
        ''' The only SearchDoubleField in this class. Every other filter here is string,
        ''' multi-select, long or boolean typed.
        ''' </summary>
        Private probabilityField As SearchDoubleField

        ''' <summary>
        ''' Serialized first among this class's filters when set, since it is declared first.
        ''' </summary>
        Public Property description() As SearchStringField
            Get
                Return Me.descriptionField
            End Get
            Set(ByVal value As SearchStringField)
                Me.descriptionField = value
            End Set
        End Property

        Public Property externalId() As SearchMultiSelectField
            Get
                Return Me.externalIdField
            End Get
            Set(ByVal value As SearchMultiSelectField)
                Me.externalIdField = value
            End Set
        End Property

        Public Property externalIdString() As SearchStringField
            Get
                Return Me.externalIdStringField
            End Get
            Set(ByVal value As SearchStringField)
                Me.externalIdStringField = value
            End Set
        End Property

        ''' <summary>
        ''' Nothing here means no includeInLeadReports element, which is distinct from a boolean
        ''' filter sent with a value.
        ''' </summary>
        Public Property includeInLeadReports() As SearchBooleanField
            Get
                Return Me.includeInLeadReportsField
            End Get
            Set(ByVal value As SearchBooleanField)
                Me.includeInLeadReportsField = value
            End Set
        End Property

        Public Property internalId() As SearchMultiSelectField
            Get
                Return Me.internalIdField
            End Get
            Set(ByVal value As SearchMultiSelectField)
                Me.internalIdField = value
            End Set
        End Property

        ''' <summary>
        ''' A SearchLongField rather than a multi-select, so it takes a single long-style filter
        ''' object instead of a list-style one.
        ''' </summary>
        Public Property internalIdNumber() As SearchLongField
            Get
                Return Me.internalIdNumberField
            End Get
            Set(ByVal value As SearchLongField)
                Me.internalIdNumberField = value
            End Set
        End Property

        ''' <summary>
        ''' Same boolean filter type as includeInLeadReports. Each of the two is sent only when
        ''' assigned.
        ''' </summary>
        Public Property isInactive() As SearchBooleanField
            Get
                Return Me.isInactiveField
            End Get
            Set(ByVal value As SearchBooleanField)
                Me.isInactiveField = value
            End Set
        End Property

        Public Property name() As SearchStringField
            Get
                Return Me.nameField
            End Get
            Set(ByVal value As SearchStringField)
                Me.nameField = value
            End Set
        End Property

        ''' <summary>
        ''' Declared last, so when set the probability element follows name in the output.
        ''' </summary>
        Public Property probability() As SearchDoubleField
            Get
                Return Me.probabilityField
            End Get
            Set(ByVal value As SearchDoubleField)
                ' The caller's SearchDoubleField is stored by reference and serialized as it
                ' stands at write time.
                Me.probabilityField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:relationships_2018_2.lists.webservices.netsuite.com")> _
    Partial Public Class JobSearchAdvanced
        Inherits SearchRecord

        ''' <summary>
        ''' Same layout as the other two Advanced classes, but the criteria is a JobSearch, which
        ''' carries several joins and custom search joins.
        ''' </summary>
        Private criteriaField As JobSearch

        ''' <summary>
        ''' Typed to JobSearchRow. Like the other columns fields, it is optional and written only
        ''' when set.
        ''' </summary>
        Private columnsField As JobSearchRow

        ''' <summary>
        ''' Attribute-mapped string, the same as in the status Advanced classes.
        ''' </summary>
        Private savedSearchIdField As String

        Private savedSearchScriptIdField As String

        ''' <summary>
        ''' Any JobSearch is accepted, including one with every join unset, which then serializes as
        ''' a criteria element holding only what was assigned.
        ''' </summary>
        Public Property criteria() As JobSearch
            Get
                Return Me.criteriaField
            End Get
            Set(ByVal value As JobSearch)
                Me.criteriaField = value
            End Set
        End Property

        Public Property columns() As JobSearchRow
            Get
                Return Me.columnsField
            End Get
            Set(ByVal value As JobSearchRow)
                Me.columnsField = value
            End Set
        End Property

        ''' <summary>
        ''' Becomes a savedSearchId attribute on the element for this object when not Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property savedSearchId() As String
            Get
                Return Me.savedSearchIdField
            End Get
            Set(ByVal value As String)
                Me.savedSearchIdField = value
            End Set
        End Property

        ''' <summary>
        ''' Becomes a savedSearchScriptId attribute when not Nothing. No check ties it to
        ''' savedSearchId.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property savedSearchScriptId() As String
            Get
                Return Me.savedSearchScriptIdField
            End Get
            Set(ByVal value As String)
                Me.savedSearchScriptIdField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:relationships_2018_2.lists.webservices.netsuite.com")> _
    Partial Public Class JobSearch
        Inherits SearchRecord

        ''' <summary>
        ''' Filter set of the job's own fields. JobSearchBasic is a type not declared in this file.
        ''' </summary>
        Private basicField As JobSearchBasic

        ''' <summary>
        ''' Each join field below holds a filter set typed to another record's Basic class, and each
        ''' one is written only when assigned.
        ''' </summary>
        Private billingAccountJoinField As BillingAccountSearchBasic

        Private billingScheduleJoinField As BillingScheduleSearchBasic

        Private contactPrimaryJoinField As ContactSearchBasic

        Private customerJoinField As CustomerSearchBasic

        ''' <summary>
        ''' Uses ProjectTaskSearchBasic, the filter class declared later in this file, so the
        ''' project task fields defined there are the ones available through this join.
        ''' </summary>
        Private projectTaskJoinField As ProjectTaskSearchBasic

        Private resourceAllocationJoinField As ResourceAllocationSearchBasic

        Private taskJoinField As TaskSearchBasic

        ''' <summary>
        ''' Typed TimeBillSearchBasic even though the join is named timeJoin, so the assigned object
        ''' must be that type.
        ''' </summary>
        Private timeJoinField As TimeBillSearchBasic

        ''' <summary>
        ''' An array, unlike the single-object joins above. The array is stored by reference, so the
        ''' caller's array itself, not a copy, is what gets serialized.
        ''' </summary>
        Private customSearchJoinField() As CustomSearchJoin

        ''' <summary>
        ''' Written as the basic element. Nothing simply leaves it out, and the joins can still be
        ''' sent without it.
        ''' </summary>
        Public Property basic() As JobSearchBasic
            Get
                Return Me.basicField
            End Get
            Set(ByVal value As JobSearchBasic)
                Me.basicField = value
            End Set
        End Property

        ''' <summary>
        ''' Each join property has its own storage. Setting one never clears or changes another.
        ''' </summary>
        Public Property billingAccountJoin() As BillingAccountSearchBasic
            Get
                Return Me.billingAccountJoinField
            End Get
            Set(ByVal value As BillingAccountSearchBasic)
                Me.billingAccountJoinField = value
            End Set
        End Property

        Public Property billingScheduleJoin() As BillingScheduleSearchBasic
            Get
                Return Me.billingScheduleJoinField
            End Get
            Set(ByVal value As BillingScheduleSearchBasic)
                Me.billingScheduleJoinField = value
            End Set
        End Property

        Public Property contactPrimaryJoin() As ContactSearchBasic
            Get
                Return Me.contactPrimaryJoinField
            End Get
            Set(ByVal value As ContactSearchBasic)
                Me.contactPrimaryJoinField = value
            End Set
        End Property

        Public Property customerJoin() As CustomerSearchBasic
            Get
                Return Me.customerJoinField
            End Get
            Set(ByVal value As CustomerSearchBasic)
                Me.customerJoinField = value
            End Set
        End Property

        ''' <summary>
        ''' Setting this sends the ProjectTaskSearchBasic filters as a projectTaskJoin element
        ''' inside the criteria.
        ''' </summary>
        Public Property projectTaskJoin() As ProjectTaskSearchBasic
            Get
                Return Me.projectTaskJoinField
            End Get
            Set(ByVal value As ProjectTaskSearchBasic)
                Me.projectTaskJoinField = value
            End Set
        End Property

        Public Property resourceAllocationJoin() As ResourceAllocationSearchBasic
            Get
                Return Me.resourceAllocationJoinField
            End Get
            Set(ByVal value As ResourceAllocationSearchBasic)
                Me.resourceAllocationJoinField = value
            End Set
        End Property

        Public Property taskJoin() As TaskSearchBasic
            Get
                Return Me.taskJoinField
            End Get
            Set(ByVal value As TaskSearchBasic)
                Me.taskJoinField = value
            End Set
        End Property

        ''' <summary>
        ''' Nothing omits the timeJoin element. A TimeBillSearchBasic with no filters set is written
        ''' as an empty timeJoin element.
        ''' </summary>
        Public Property timeJoin() As TimeBillSearchBasic
            Get
                Return Me.timeJoinField
            End Get
            Set(ByVal value As TimeBillSearchBasic)
                Me.timeJoinField = value
            End Set
        End Property

        ''' <summary>
        ''' XmlElement on an array writes each entry as a sibling customSearchJoin element with no
        ''' wrapper element. For example, a two-entry array gives two customSearchJoin elements
        ''' directly inside the JobSearch element, and Nothing or an empty array gives none.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("customSearchJoin")> _
        Public Property customSearchJoin() As CustomSearchJoin()
            Get
                Return Me.customSearchJoinField
            End Get
            Set(ByVal value As CustomSearchJoin())
                ' Replacing the array swaps the whole reference. Editing entries of the old array
                ' afterwards no longer affects this object.
                Me.customSearchJoinField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")> _
    Partial Public Class ProjectTaskSearchBasic
        Inherits SearchRecordBasic

        ''' <summary>
        ''' The work amounts actualWork, estimatedWork and remainingWork all use SearchDoubleField,
        ''' not long filters.
        ''' </summary>
        Private actualWorkField As SearchDoubleField

        ''' <summary>
        ''' assignee, company, contact, owner, parent, predecessor and successor are multi-select
        ''' filters, each written only when assigned.
        ''' </summary>
        Private assigneeField As SearchMultiSelectField

        Private companyField As SearchMultiSelectField

        ''' <summary>
        ''' constraintType, priority and status are the only enum multi-select filters in this
        ''' class.
        ''' </summary>
        Private constraintTypeField As SearchEnumMultiSelectField

        Private contactField As SearchMultiSelectField

        ''' <summary>
        ''' Seven cost filters follow: cost, costBase, costBaseBaseline, costBaseline,
        ''' costBaseVariance, costVariance and costVariancePercent, all SearchDoubleField. Nothing
        ''' here relates them, so each is sent exactly as set.
        ''' </summary>
        Private costField As SearchDoubleField

        Private costBaseField As SearchDoubleField

        Private costBaseBaselineField As SearchDoubleField

        Private costBaselineField As SearchDoubleField

        Private costBaseVarianceField As SearchDoubleField

        Private costVarianceField As SearchDoubleField

        Private costVariancePercentField As SearchDoubleField

        ''' <summary>
        ''' The date filters are createdDate, endDate, endDateBaseline, finishByDate,
        ''' lastModifiedDate, startDate and startDateBaseline, all SearchDateField.
        ''' </summary>
        Private createdDateField As SearchDateField

        Private endDateField As SearchDateField

        Private endDateBaselineField As SearchDateField

        ''' <summary>
        ''' Although it sits among the end-date filters, endDateVariance is a SearchDoubleField, not
        ''' a SearchDateField. startDateVariance is typed the same way.
        ''' </summary>
        Private endDateVarianceField As SearchDoubleField

        Private estimatedWorkField As SearchDoubleField

        Private estimatedWorkBaselineField As SearchDoubleField

        Private estimatedWorkVarianceField As SearchDoubleField

        ''' <summary>
        ''' estimatedWorkVariancePercent is a double filter like costVariancePercent. The class
        ''' computes no percentage itself.
        ''' </summary>
        Private estimatedWorkVariancePercentField As SearchDoubleField

        Private externalIdField As SearchMultiSelectField

        Private externalIdStringField As SearchStringField

        Private finishByDateField As SearchDateField

        ''' <summary>
        ''' idField is a SearchLongField separate from internalIdNumberField, which has the same
        ''' type. The two produce separate id and internalIdNumber elements.
        ''' </summary>
        Private idField As SearchLongField

        Private internalIdField As SearchMultiSelectField

        Private internalIdNumberField As SearchLongField

        ''' <summary>
        ''' isMilestone, isSummaryTask and nonBillableTask are the three boolean filters in this
        ''' class.
        ''' </summary>
        Private isMilestoneField As SearchBooleanField

        Private isSummaryTaskField As SearchBooleanField

        Private lastModifiedDateField As SearchDateField

        Private nonBillableTaskField As SearchBooleanField

        Private ownerField As SearchMultiSelectField

        Private parentField As SearchMultiSelectField

        Private percentWorkCompleteField As SearchDoubleField

        ''' <summary>
        ''' predecessor is a multi-select filter, while predecessorsField two fields below is a
        ''' string filter. The names differ by one letter, so check the type when editing.
        ''' </summary>
        Private predecessorField As SearchMultiSelectField

        Private predecessorsField As SearchStringField

        Private priorityField As SearchEnumMultiSelectField

        Private remainingWorkField As SearchDoubleField

        Private startDateField As SearchDateField

        Private startDateBaselineField As SearchDateField

        Private startDateVarianceField As SearchDoubleField

        ''' <summary>
        ''' An enum multi-select filter. The allowed values come from the SearchEnumMultiSelectField
        ''' contents the caller builds, not from this class.
        ''' </summary>
        Private statusField As SearchEnumMultiSelectField

        Private successorField As SearchMultiSelectField

        Private titleField As SearchStringField

        ''' <summary>
        ''' Array of custom field filters held by reference. Its property adds a wrapper element,
        ''' unlike customSearchJoin on JobSearch.
        ''' </summary>
        Private customFieldListField() As SearchCustomField

        ''' <summary>
        ''' Properties here are plain pass-throughs. Reading one that was never set returns Nothing.
        ''' </summary>
        Public Property actualWork() As SearchDoubleField
            Get
                Return Me.actualWorkField
            End Get
            Set(ByVal value As SearchDoubleField)
                Me.actualWorkField = value
            End Set
        End Property

        Public Property assignee() As SearchMultiSelectField
            Get
                Return Me.assigneeField
            End Get
            Set(ByVal value As SearchMultiSelectField)
                Me.assigneeField = value
            End Set
        End Property

        Public Property company() As SearchMultiSelectField
            Get
                Return Me.companyField
            End Get
            Set(ByVal value As SearchMultiSelectField)
                Me.companyField = value
            End Set
        End Property

        Public Property constraintType() As SearchEnumMultiSelectField
            Get
                Return Me.constraintTypeField
            End Get
            Set(ByVal value As SearchEnumMultiSelectField)
                Me.constraintTypeField = value
            End Set
        End Property

        Public Property contact() As SearchMultiSelectField
            Get
                Return Me.contactField
            End Get
            Set(ByVal value As SearchMultiSelectField)
                Me.contactField = value
            End Set
        End Property

        ''' <summary>
        ''' cost and costBase are independent filters. Setting one does not fill or check the other.
        ''' </summary>
        Public Property cost() As SearchDoubleField
            Get
                Return Me.costField
            End Get
            Set(ByVal value As SearchDoubleField)
                Me.costField = value
            End Set
        End Property

        Public Property costBase() As SearchDoubleField
            Get
                Return Me.costBaseField
            End Get
            Set(ByVal value As SearchDoubleField)
                Me.costBaseField = value
            End Set
        End Property

        Public Property costBaseBaseline() As SearchDoubleField
            Get
                Return Me.costBaseBaselineField
            End Get
            Set(ByVal value As SearchDoubleField)
                Me.costBaseBaselineField = value
            End Set
        End Property

        Public Property costBaseline() As SearchDoubleField
            Get
                Return Me.costBaselineField
            End Get
            Set(ByVal value As SearchDoubleField)
                Me.costBaselineField = value
            End Set
        End Property

        Public Property costBaseVariance() As SearchDoubleField
            Get
                Return Me.costBaseVarianceField
            End Get
            Set(ByVal value As SearchDoubleField)
                Me.costBaseVarianceField = value
            End Set
        End Property

        Public Property costVariance() As SearchDoubleField
            Get
                Return Me.costVarianceField
            End Get
            Set(ByVal value As SearchDoubleField)
                Me.costVarianceField = value
            End Set
        End Property

        Public Property costVariancePercent() As SearchDoubleField
            Get
                Return Me.costVariancePercentField
            End Get
            Set(ByVal value As SearchDoubleField)
                Me.costVariancePercentField = value
            End Set
        End Property

        ''' <summary>
        ''' A date filter. Like every field in this class, it reaches the XML only when assigned.
        ''' </summary>
        Public Property createdDate() As SearchDateField
            Get
                Return Me.createdDateField
            End Get
            Set(ByVal value As SearchDateField)
                Me.createdDateField = value
            End Set
        End Property

        Public Property endDate() As SearchDateField
            Get
                Return Me.endDateField
            End Get
            Set(ByVal value As SearchDateField)
                Me.endDateField = value
            End Set
        End Property

        Public Property endDateBaseline() As SearchDateField
            Get
                Return Me.endDateBaselineField
            End Get
            Set(ByVal value As SearchDateField)
                Me.endDateBaselineField = value
            End Set
        End Property

        ''' <summary>
        ''' Takes a SearchDoubleField even though nearby properties are dates, so a SearchDateField
        ''' assignment will not compile here.
        ''' </summary>
        Public Property endDateVariance() As SearchDoubleField
            Get
                Return Me.endDateVarianceField
            End Get
            Set(ByVal value As SearchDoubleField)
                Me.endDateVarianceField = value
            End Set
        End Property

        Public Property estimatedWork() As SearchDoubleField
            Get
                Return Me.estimatedWorkField
            End Get
            Set(ByVal value As SearchDoubleField)
                Me.estimatedWorkField = value
            End Set
        End Property

        Public Property estimatedWorkBaseline() As SearchDoubleField
            Get
                Return Me.estimatedWorkBaselineField
            End Get
            Set(ByVal value As SearchDoubleField)
                Me.estimatedWorkBaselineField = value
            End Set
        End Property

        Public Property estimatedWorkVariance() As SearchDoubleField
            Get
                Return Me.estimatedWorkVarianceField
            End Get
            Set(ByVal value As SearchDoubleField)
                Me.estimatedWorkVarianceField = value
            End Set
        End Property

        Public Property estimatedWorkVariancePercent() As SearchDoubleField
            Get
                Return Me.estimatedWorkVariancePercentField
            End Get
            Set(ByVal value As SearchDoubleField)
                Me.estimatedWorkVariancePercentField = value
            End Set
        End Property

        Public Property externalId() As SearchMultiSelectField
            Get
                Return Me.externalIdField
            End Get
            Set(ByVal value As SearchMultiSelectField)
                Me.externalIdField = value
            End Set
        End Property

        Public Property externalIdString() As SearchStringField
            Get
                Return Me.externalIdStringField
            End Get
            Set(ByVal value As SearchStringField)
                Me.externalIdStringField = value
            End Set
        End Property

        Public Property finishByDate() As SearchDateField
            Get
                Return Me.finishByDateField
            End Get
            Set(ByVal value As SearchDateField)
                Me.finishByDateField = value
            End Set
        End Property

        ''' <summary>
        ''' A SearchLongField, separate from internalId (multi-select) and internalIdNumber (long).
        ''' </summary>
        Public Property id() As SearchLongField
            Get
                Return Me.idField
            End Get
            Set(ByVal value As SearchLongField)
                Me.idField = value
            End Set
        End Property

        Public Property internalId() As SearchMultiSelectField
            Get
                Return Me.internalIdField
            End Get
            Set(ByVal value As SearchMultiSelectField)
                Me.internalIdField = value
            End Set
        End Property

        Public Property internalIdNumber() As SearchLongField
            Get
                Return Me.internalIdNumberField
            End Get
            Set(ByVal value As SearchLongField)
                Me.internalIdNumberField = value
            End Set
        End Property

        Public Property isMilestone() As SearchBooleanField
            Get
                Return Me.isMilestoneField
            End Get
            Set(ByVal value As SearchBooleanField)
                Me.isMilestoneField = value
            End Set
        End Property

        Public Property isSummaryTask() As SearchBooleanField
            Get
                Return Me.isSummaryTaskField
            End Get
            Set(ByVal value As SearchBooleanField)
                Me.isSummaryTaskField = value
            End Set
        End Property

        Public Property lastModifiedDate() As SearchDateField
            Get
                Return Me.lastModifiedDateField
            End Get
            Set(ByVal value As SearchDateField)
                Me.lastModifiedDateField = value
            End Set
        End Property

        Public Property nonBillableTask() As SearchBooleanField
            Get
                Return Me.nonBillableTaskField
            End Get
            Set(ByVal value As SearchBooleanField)
                Me.nonBillableTaskField = value
            End Set
        End Property

        Public Property owner() As SearchMultiSelectField
            Get
                Return Me.ownerField
            End Get
            Set(ByVal value As SearchMultiSelectField)
                Me.ownerField = value
            End Set
        End Property

        Public Property parent() As SearchMultiSelectField
            Get
                Return Me.parentField
            End Get
            Set(ByVal value As SearchMultiSelectField)
                Me.parentField = value
            End Set
        End Property

        Public Property percentWorkComplete() As SearchDoubleField
            Get
                Return Me.percentWorkCompleteField
            End Get
            Set(ByVal value As SearchDoubleField)
                Me.percentWorkCompleteField = value
            End Set
        End Property

        ''' <summary>
        ''' Multi-select filter. A SearchStringField belongs in predecessors, not here.
        ''' </summary>
        Public Property predecessor() As SearchMultiSelectField
            Get
                Return Me.predecessorField
            End Get
            Set(ByVal value As SearchMultiSelectField)
                Me.predecessorField = value
            End Set
        End Property

        ''' <summary>
        ''' String filter, separate from the multi-select predecessor property above it.
        ''' </summary>
        Public Property predecessors() As SearchStringField
            Get
                Return Me.predecessorsField
            End Get
            Set(ByVal value As SearchStringField)
                Me.predecessorsField = value
            End Set
        End Property

        Public Property priority() As SearchEnumMultiSelectField
            Get
                Return Me.priorityField
            End Get
            Set(ByVal value As SearchEnumMultiSelectField)
                Me.priorityField = value
            End Set
        End Property

        Public Property remainingWork() As SearchDoubleField
            Get
                Return Me.remainingWorkField
            End Get
            Set(ByVal value As SearchDoubleField)
                Me.remainingWorkField = value
            End Set
        End Property

        Public Property startDate() As SearchDateField
            Get
                Return Me.startDateField
            End Get
            Set(ByVal value As SearchDateField)
                Me.startDateField = value
            End Set
        End Property

        Public Property startDateBaseline() As SearchDateField
            Get
                Return Me.startDateBaselineField
            End Get
            Set(ByVal value As SearchDateField)
                Me.startDateBaselineField = value
            End Set
        End Property

        ''' <summary>
        ''' Double-typed like endDateVariance, despite its place among the start-date filters.
        ''' </summary>
        Public Property startDateVariance() As SearchDoubleField
            Get
                Return Me.startDateVarianceField
            End Get
            Set(ByVal value As SearchDoubleField)
                Me.startDateVarianceField = value
            End Set
        End Property

        ''' <summary>
        ''' One of the three enum multi-select filters, alongside constraintType and priority.
        ''' </summary>
        Public Property status() As SearchEnumMultiSelectField
            Get
                Return Me.statusField
            End Get
            Set(ByVal value As SearchEnumMultiSelectField)
                Me.statusField = value
            End Set
        End Property

        Public Property successor() As SearchMultiSelectField
            Get
                Return Me.successorField
            End Get
            Set(ByVal value As SearchMultiSelectField)
                Me.successorField = value
            End Set
        End Property

        ''' <summary>
        ''' The only SearchStringField besides externalIdString and predecessors in this class.
        ''' </summary>
        Public Property title() As SearchStringField
            Get
                Return Me.titleField
            End Get
            Set(ByVal value As SearchStringField)
                Me.titleField = value
            End Set
        End Property

        ''' <summary>
        ''' XmlArrayItem wraps the entries in one customFieldList element and names each child
        ''' customField in the core namespace rather than this class's common namespace. For
        ''' example, a three-entry array gives customFieldList with three customField children, an
        ''' empty array gives an empty customFieldList, and Nothing omits it. With IsNullable False,
        ''' a Nothing entry is skipped instead of being written as a nil element.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("customField", [Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com", IsNullable:=False)> _
        Public Property customFieldList() As SearchCustomField()
            Get
                Return Me.customFieldListField
            End Get
            Set(ByVal value As SearchCustomField())
                ' The caller's array is kept, not copied, so entries changed after assignment are
                ' serialized with their new values.
                Me.customFieldListField = value
            End Set
        End Property
    End Class

End Namespace
