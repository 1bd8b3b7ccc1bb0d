' Defines request objects for XML serialization: a time sheet search, a time entry search and its
' advanced form, and the basic criteria holders for time entries, classifications, departments and
' locations. Each class is a plain property bag whose private fields back its public properties
' one-to-one, with no logic beyond storing and returning references. Callers fill in only the
' criteria they need and leave the rest Nothing, and XmlSerializer then writes no element for
' them. A search type's basic property holds criteria on its own record and each join property
' holds criteria on a related record, while the advanced type wraps a TimeEntrySearch as its
' criteria next to result columns and saved-search attributes.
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
    ''' XmlTypeAttribute places this type in the employees transactions urn, unlike the basic
    ''' criteria classes below, which use the common platform urn, so the serialized type names are
    ''' qualified differently. DebuggerStepThrough makes the debugger step over these accessors, and
    ''' Serializable lets binary serialization capture the private fields, which XmlSerializer
    ''' ignores in favour of the public properties.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:employees_2018_2.transactions.webservices.netsuite.com")>  _
    Public Class TimeSheetSearch
        Inherits SearchRecord

        ''' <summary>
        ''' Criteria on the time sheet itself. When left Nothing, no basic element is written and
        ''' the search carries only whatever join criteria are set.
        ''' </summary>
        Private basicField As TimeSheetSearchBasic

        ''' <summary>
        ''' Criteria on the related employee record. The join is expressed only by which property
        ''' holds the object, since the element name comes from the property name and not from the
        ''' type.
        ''' </summary>
        Private employeeJoinField As EmployeeSearchBasic

        ''' <summary>
        ''' Holds a TimeBillSearchBasic reference as given; this class neither creates nor validates
        ''' it.
        ''' </summary>
        Private timeBillJoinField As TimeBillSearchBasic

        ''' <summary>
        ''' Uses the same TimeEntrySearchBasic class as TimeEntrySearch.basic, so one filled
        ''' instance can go in either place; because the setter stores the reference, two searches
        ''' given the same instance share it and see each other's changes.
        ''' </summary>
        Private timeEntryJoinField As TimeEntrySearchBasic

        ''' <summary>
        ''' With XmlElementAttribute on the property, each array entry is written as a sibling
        ''' customSearchJoin element directly under the search, with no wrapping list element.
        ''' </summary>
        Private customSearchJoinField() As CustomSearchJoin

        '''<remarks/>
        Public Property basic() As TimeSheetSearchBasic
            Get
                Return Me.basicField
            End Get
            Set
                ' The setter replaces the reference with no check or copy, so assigning Nothing
                ' clears the basic criteria and drops the element from the next serialization.
                Me.basicField = value
            End Set
        End Property

        '''<remarks/>
        Public Property employeeJoin() As EmployeeSearchBasic
            Get
                Return Me.employeeJoinField
            End Get
            Set
                ' Replacing the employee join discards the previous object entirely; criteria are
                ' not merged.
                Me.employeeJoinField = value
            End Set
        End Property

        '''<remarks/>
        Public Property timeBillJoin() As TimeBillSearchBasic
            Get
                Return Me.timeBillJoinField
            End Get
            Set
                ' Stores the reference as given; callers that keep mutating the object after
                ' assignment change what this search will send.
                Me.timeBillJoinField = value
            End Set
        End Property

        '''<remarks/>
        Public Property timeEntryJoin() As TimeEntrySearchBasic
            Get
                Return Me.timeEntryJoinField
            End Get
            Set
                ' Assigning here has no effect on any TimeEntrySearch that also points at the same
                ' instance beyond sharing it; nothing links the two searches otherwise.
                Me.timeEntryJoinField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("customSearchJoin")>  _
        Public Property customSearchJoin() As CustomSearchJoin()
            Get
                ' Returns the stored array itself, not a copy, so changing its elements changes
                ' what this search will serialize.
                Return Me.customSearchJoinField
            End Get
            Set
                ' Nothing and an empty array give the same output, no customSearchJoin elements,
                ' because one element is written per item and none for a missing array.
                Me.customSearchJoinField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Public Class TimeEntrySearchBasic
        Inherits SearchRecordBasic

        ''' <summary>
        ''' XmlSerializer writes properties in their declared order, which here runs alphabetically
        ''' with customFieldList last; inserting a property elsewhere changes the element order of
        ''' the output. Approval status is typed as SearchMultiSelectField, like most
        ''' reference-style criteria in this class.
        ''' </summary>
        Private approvalStatusField As SearchMultiSelectField

        ''' <summary>
        ''' Billable and the other SearchBooleanField criteria in this class are separate objects;
        ''' leaving one Nothing means no condition on it rather than a condition of false.
        ''' </summary>
        Private billableField As SearchBooleanField

        Private billingClassField As SearchMultiSelectField

        ''' <summary>
        ''' Billing status is a boolean criterion while billing class is a multi-select one, so the
        ''' two need different field objects even though their names are alike.
        ''' </summary>
        Private billingStatusField As SearchBooleanField

        ''' <summary>
        ''' Backs the property declared as [class]; the brackets only escape the VB keyword, and the
        ''' serialized element is still named class.
        ''' </summary>
        Private classField As SearchMultiSelectField

        Private customerField As SearchMultiSelectField

        ''' <summary>
        ''' One of three SearchDateField criteria in this class, with dateCreated and lastModified;
        ''' each is a separate element and setting one does not constrain the others.
        ''' </summary>
        Private dateField As SearchDateField

        Private dateCreatedField As SearchDateField

        Private departmentField As SearchMultiSelectField

        ''' <summary>
        ''' Duration is the only SearchDoubleField here, so numeric time amounts go through a
        ''' double-based criterion rather than a long.
        ''' </summary>
        Private durationField As SearchDoubleField

        Private employeeField As SearchMultiSelectField

        Private exemptField As SearchBooleanField

        ''' <summary>
        ''' The external identifier can be given two ways, as this multi-select field or as
        ''' externalIdString below; they are separate elements and nothing in this class stops both
        ''' being set.
        ''' </summary>
        Private externalIdField As SearchMultiSelectField

        Private externalIdStringField As SearchStringField

        ''' <summary>
        ''' Same pairing for the internal identifier: a multi-select form here and a SearchLongField
        ''' form in internalIdNumber.
        ''' </summary>
        Private internalIdField As SearchMultiSelectField

        Private internalIdNumberField As SearchLongField

        Private isChargedField As SearchBooleanField

        ''' <summary>
        ''' Item is a multi-select criterion; the item record's own criteria go instead through
        ''' TimeEntrySearch.itemJoin.
        ''' </summary>
        Private itemField As SearchMultiSelectField

        Private lastModifiedField As SearchDateField

        Private locationField As SearchMultiSelectField

        Private memoField As SearchStringField

        Private nextApproverField As SearchMultiSelectField

        ''' <summary>
        ''' Two payroll-related booleans, paidByPayroll and paidExternally, are independent fields
        ''' and may both be set in one request.
        ''' </summary>
        Private paidByPayrollField As SearchBooleanField

        Private paidExternallyField As SearchBooleanField

        Private payItemField As SearchMultiSelectField

        Private productiveField As SearchBooleanField

        Private subsidiaryField As SearchMultiSelectField

        ''' <summary>
        ''' Type is the only SearchEnumMultiSelectField in this class, so it cannot take the
        ''' ordinary multi-select object used by its neighbours.
        ''' </summary>
        Private typeField As SearchEnumMultiSelectField

        Private utilizedField As SearchBooleanField

        ''' <summary>
        ''' Custom field criteria kept as an array; its serialized shape is set by the attribute on
        ''' customFieldList below.
        ''' </summary>
        Private customFieldListField() As SearchCustomField

        '''<remarks/>
        Public Property approvalStatus() As SearchMultiSelectField
            Get
                Return Me.approvalStatusField
            End Get
            Set
                Me.approvalStatusField = value
            End Set
        End Property

        '''<remarks/>
        Public Property billable() As SearchBooleanField
            Get
                Return Me.billableField
            End Get
            Set
                Me.billableField = value
            End Set
        End Property

        '''<remarks/>
        Public Property billingClass() As SearchMultiSelectField
            Get
                Return Me.billingClassField
            End Get
            Set
                Me.billingClassField = value
            End Set
        End Property

        '''<remarks/>
        Public Property billingStatus() As SearchBooleanField
            Get
                Return Me.billingStatusField
            End Get
            Set
                Me.billingStatusField = value
            End Set
        End Property

        '''<remarks/>
        Public Property [class]() As SearchMultiSelectField
            Get
                ' Returns the class criterion; in code the property must be written with brackets,
                ' as obj.[class] is not needed after a dot but the declaration requires them.
                Return Me.classField
            End Get
            Set
                Me.classField = value
            End Set
        End Property

        '''<remarks/>
        Public Property customer() As SearchMultiSelectField
            Get
                Return Me.customerField
            End Get
            Set
                Me.customerField = value
            End Set
        End Property

        '''<remarks/>
        Public Property [date]() As SearchDateField
            Get
                ' Date is also a VB keyword, so the property is declared as [date]; the serialized
                ' element name is date.
                Return Me.dateField
            End Get
            Set
                Me.dateField = value
            End Set
        End Property

        '''<remarks/>
        Public Property dateCreated() As SearchDateField
            Get
                Return Me.dateCreatedField
            End Get
            Set
                Me.dateCreatedField = value
            End Set
        End Property

        '''<remarks/>
        Public Property department() As SearchMultiSelectField
            Get
                Return Me.departmentField
            End Get
            Set
                Me.departmentField = value
            End Set
        End Property

        '''<remarks/>
        Public Property duration() As SearchDoubleField
            Get
                Return Me.durationField
            End Get
            Set
                Me.durationField = value
            End Set
        End Property

        '''<remarks/>
        Public Property employee() As SearchMultiSelectField
            Get
                Return Me.employeeField
            End Get
            Set
                ' Employee criteria set here filter on the entry's employee value; criteria on the
                ' employee record itself belong in TimeEntrySearch.employeeJoin.
                Me.employeeField = value
            End Set
        End Property

        '''<remarks/>
        Public Property exempt() As SearchBooleanField
            Get
                Return Me.exemptField
            End Get
            Set
                Me.exemptField = value
            End Set
        End Property

        '''<remarks/>
        Public Property externalId() As SearchMultiSelectField
            Get
                Return Me.externalIdField
            End Get
            Set
                Me.externalIdField = value
            End Set
        End Property

        '''<remarks/>
        Public Property externalIdString() As SearchStringField
            Get
                Return Me.externalIdStringField
            End Get
            Set
                ' Setting externalIdString leaves externalId untouched; the two are stored in
                ' separate fields.
                Me.externalIdStringField = value
            End Set
        End Property

        '''<remarks/>
        Public Property internalId() As SearchMultiSelectField
            Get
                Return Me.internalIdField
            End Get
            Set
                Me.internalIdField = value
            End Set
        End Property

        '''<remarks/>
        Public Property internalIdNumber() As SearchLongField
            Get
                Return Me.internalIdNumberField
            End Get
            Set
                ' Setting internalIdNumber leaves internalId untouched, so clearing one form of
                ' the identifier does not clear the other.
                Me.internalIdNumberField = value
            End Set
        End Property

        '''<remarks/>
        Public Property isCharged() As SearchBooleanField
            Get
                Return Me.isChargedField
            End Get
            Set
                Me.isChargedField = value
            End Set
        End Property

        '''<remarks/>
        Public Property item() As SearchMultiSelectField
            Get
                Return Me.itemField
            End Get
            Set
                Me.itemField = value
            End Set
        End Property

        '''<remarks/>
        Public Property lastModified() As SearchDateField
            Get
                Return Me.lastModifiedField
            End Get
            Set
                Me.lastModifiedField = value
            End Set
        End Property

        '''<remarks/>
        Public Property location() As SearchMultiSelectField
            Get
                Return Me.locationField
            End Get
            Set
                Me.locationField = value
            End Set
        End Property

        '''<remarks/>
        Public Property memo() As SearchStringField
            Get
                Return Me.memoField
            End Get
            Set
                Me.memoField = value
            End Set
        End Property

        '''<remarks/>
        Public Property nextApprover() As SearchMultiSelectField
            Get
                Return Me.nextApproverField
            End Get
            Set
                Me.nextApproverField = value
            End Set
        End Property

        '''<remarks/>
        Public Property paidByPayroll() As SearchBooleanField
            Get
                Return Me.paidByPayrollField
            End Get
            Set
                Me.paidByPayrollField = value
            End Set
        End Property

        '''<remarks/>
        Public Property paidExternally() As SearchBooleanField
            Get
                Return Me.paidExternallyField
            End Get
            Set
                Me.paidExternallyField = value
            End Set
        End Property

        '''<remarks/>
        Public Property payItem() As SearchMultiSelectField
            Get
                Return Me.payItemField
            End Get
            Set
                Me.payItemField = value
            End Set
        End Property

        '''<remarks/>
        Public Property productive() As SearchBooleanField
            Get
                Return Me.productiveField
            End Get
            Set
                Me.productiveField = value
            End Set
        End Property

        '''<remarks/>
        Public Property subsidiary() As SearchMultiSelectField
            Get
                Return Me.subsidiaryField
            End Get
            Set
                Me.subsidiaryField = value
            End Set
        End Property

        '''<remarks/>
        Public Property type() As SearchEnumMultiSelectField
            Get
                Return Me.typeField
            End Get
            Set
                ' Stores the enum multi-select reference as given, without checking its contents.
                Me.typeField = value
            End Set
        End Property

        '''<remarks/>
        Public Property utilized() As SearchBooleanField
            Get
                Return Me.utilizedField
            End Get
            Set
                Me.utilizedField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("customField", [Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com", IsNullable:=False)>  _
        Public Property customFieldList() As SearchCustomField()
            Get
                ' Serialized as a customFieldList wrapper element whose children are named
                ' customField in the core urn, not in this type's namespace; IsNullable False
                ' means Nothing entries in the array produce no element rather than a nil one.
                Return Me.customFieldListField
            End Get
            Set
                ' Nothing omits the wrapper element altogether, while an empty array writes an
                ' empty customFieldList element, so the two are not equivalent on the wire.
                Me.customFieldListField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:employees_2018_2.transactions.webservices.netsuite.com")>  _
    Public Class TimeEntrySearchAdvanced
        Inherits SearchRecord

        ''' <summary>
        ''' Criteria are a full TimeEntrySearch, so an advanced search gets the same basic and join
        ''' filters as a plain one; this class adds column selection and saved-search references on
        ''' top.
        ''' </summary>
        Private criteriaField As TimeEntrySearch

        ''' <summary>
        ''' Column selection of type TimeEntrySearchRow, defined elsewhere; it is written as a
        ''' columns element after criteria, following declaration order.
        ''' </summary>
        Private columnsField As TimeEntrySearchRow

        ''' <summary>
        ''' Written as an XML attribute on this search element rather than a child, because of
        ''' XmlAttributeAttribute on the property; a Nothing string writes no attribute.
        ''' </summary>
        Private savedSearchIdField As String

        ''' <summary>
        ''' A second saved-search reference, also an attribute; both it and savedSearchId can be set
        ''' together, since nothing here checks one against the other.
        ''' </summary>
        Private savedSearchScriptIdField As String

        '''<remarks/>
        Public Property criteria() As TimeEntrySearch
            Get
                Return Me.criteriaField
            End Get
            Set
                ' Replacing criteria swaps the whole TimeEntrySearch reference, including all of
                ' its joins.
                Me.criteriaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property columns() As TimeEntrySearchRow
            Get
                Return Me.columnsField
            End Get
            Set
                ' Columns can be set without criteria and the reverse; neither setter requires the
                ' other.
                Me.columnsField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property savedSearchId() As String
            Get
                Return Me.savedSearchIdField
            End Get
            Set
                ' Stored as given, so an empty string still produces an attribute with an empty
                ' value, unlike Nothing.
                Me.savedSearchIdField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property savedSearchScriptId() As String
            Get
                Return Me.savedSearchScriptIdField
            End Get
            Set
                ' Same storage rule as savedSearchId: Nothing omits the attribute, any other
                ' string is written as is.
                Me.savedSearchScriptIdField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:employees_2018_2.transactions.webservices.netsuite.com")>  _
    Public Class TimeEntrySearch
        Inherits SearchRecord

        ''' <summary>
        ''' Criteria on the time entry itself; every other field in this class except
        ''' customSearchJoin is a join onto a related record type.
        ''' </summary>
        Private basicField As TimeEntrySearchBasic

        ''' <summary>
        ''' Phone call join; the property is named callJoin while its element type is
        ''' PhoneCallSearchBasic, so the element name follows the property, not the type.
        ''' </summary>
        Private callJoinField As PhoneCallSearchBasic

        Private caseJoinField As SupportCaseSearchBasic

        ''' <summary>
        ''' Class join uses ClassificationSearchBasic, defined below; the property name does not
        ''' match the type name, so searching the code by type name is needed to find it.
        ''' </summary>
        Private classJoinField As ClassificationSearchBasic

        Private customerJoinField As CustomerSearchBasic

        ''' <summary>
        ''' Department join uses DepartmentSearchBasic, which has the same members as
        ''' ClassificationSearchBasic but is a distinct type, so an instance of one cannot be
        ''' assigned to the other.
        ''' </summary>
        Private departmentJoinField As DepartmentSearchBasic

        ''' <summary>
        ''' employeeJoin and userJoin below both hold EmployeeSearchBasic; only the element name
        ''' tells them apart, so criteria put in the wrong property still serialize without error
        ''' but land under the other join.
        ''' </summary>
        Private employeeJoinField As EmployeeSearchBasic

        Private eventJoinField As CalendarEventSearchBasic

        Private itemJoinField As ItemSearchBasic

        Private jobJoinField As JobSearchBasic

        ''' <summary>
        ''' Location join uses LocationSearchBasic, defined at the end of this file.
        ''' </summary>
        Private locationJoinField As LocationSearchBasic

        Private projectTaskJoinField As ProjectTaskSearchBasic

        Private projectTaskAssignmentJoinField As ProjectTaskAssignmentSearchBasic

        Private resourceAllocationJoinField As ResourceAllocationSearchBasic

        Private taskJoinField As TaskSearchBasic

        ''' <summary>
        ''' Time sheet join, the counterpart of TimeSheetSearch.timeEntryJoin; the basic types
        ''' involved hold no search objects back, so the nesting ends at one level.
        ''' </summary>
        Private timeSheetJoinField As TimeSheetSearchBasic

        ''' <summary>
        ''' Second EmployeeSearchBasic join, kept in its own field so it can carry criteria
        ''' different from employeeJoin in the same request.
        ''' </summary>
        Private userJoinField As EmployeeSearchBasic

        Private vendorJoinField As VendorSearchBasic

        ''' <summary>
        ''' Custom joins, written as repeated customSearchJoin elements with no wrapper, as in
        ''' TimeSheetSearch.
        ''' </summary>
        Private customSearchJoinField() As CustomSearchJoin

        '''<remarks/>
        Public Property basic() As TimeEntrySearchBasic
            Get
                Return Me.basicField
            End Get
            Set
                Me.basicField = value
            End Set
        End Property

        '''<remarks/>
        Public Property callJoin() As PhoneCallSearchBasic
            Get
                Return Me.callJoinField
            End Get
            Set
                Me.callJoinField = value
            End Set
        End Property

        '''<remarks/>
        Public Property caseJoin() As SupportCaseSearchBasic
            Get
                Return Me.caseJoinField
            End Get
            Set
                Me.caseJoinField = value
            End Set
        End Property

        '''<remarks/>
        Public Property classJoin() As ClassificationSearchBasic
            Get
                Return Me.classJoinField
            End Get
            Set
                ' Stores the classification criteria as given; assigning a DepartmentSearchBasic
                ' here will not compile, even though its members match.
                Me.classJoinField = value
            End Set
        End Property

        '''<remarks/>
        Public Property customerJoin() As CustomerSearchBasic
            Get
                Return Me.customerJoinField
            End Get
            Set
                Me.customerJoinField = value
            End Set
        End Property

        '''<remarks/>
        Public Property departmentJoin() As DepartmentSearchBasic
            Get
                Return Me.departmentJoinField
            End Get
            Set
                Me.departmentJoinField = value
            End Set
        End Property

        '''<remarks/>
        Public Property employeeJoin() As EmployeeSearchBasic
            Get
                Return Me.employeeJoinField
            End Get
            Set
                ' Replacing employeeJoin leaves userJoin unchanged, and the reverse.
                Me.employeeJoinField = value
            End Set
        End Property

        '''<remarks/>
        Public Property eventJoin() As CalendarEventSearchBasic
            Get
                Return Me.eventJoinField
            End Get
            Set
                Me.eventJoinField = value
            End Set
        End Property

        '''<remarks/>
        Public Property itemJoin() As ItemSearchBasic
            Get
                Return Me.itemJoinField
            End Get
            Set
                Me.itemJoinField = value
            End Set
        End Property

        '''<remarks/>
        Public Property jobJoin() As JobSearchBasic
            Get
                Return Me.jobJoinField
            End Get
            Set
                Me.jobJoinField = value
            End Set
        End Property

        '''<remarks/>
        Public Property locationJoin() As LocationSearchBasic
            Get
                Return Me.locationJoinField
            End Get
            Set
                Me.locationJoinField = value
            End Set
        End Property

        '''<remarks/>
        Public Property projectTaskJoin() As ProjectTaskSearchBasic
            Get
                Return Me.projectTaskJoinField
            End Get
            Set
                Me.projectTaskJoinField = value
            End Set
        End Property

        '''<remarks/>
        Public Property projectTaskAssignmentJoin() As ProjectTaskAssignmentSearchBasic
            Get
                Return Me.projectTaskAssignmentJoinField
            End Get
            Set
                Me.projectTaskAssignmentJoinField = value
            End Set
        End Property

        '''<remarks/>
        Public Property resourceAllocationJoin() As ResourceAllocationSearchBasic
            Get
                Return Me.resourceAllocationJoinField
            End Get
            Set
                Me.resourceAllocationJoinField = value
            End Set
        End Property

        '''<remarks/>
        Public Property taskJoin() As TaskSearchBasic
            Get
                Return Me.taskJoinField
            End Get
            Set
                Me.taskJoinField = value
            End Set
        End Property

        '''<remarks/>
        Public Property timeSheetJoin() As TimeSheetSearchBasic
            Get
                Return Me.timeSheetJoinField
            End Get
            Set
                ' Stores the time sheet criteria reference without copying, so one instance can be
                ' shared with other searches.
                Me.timeSheetJoinField = value
            End Set
        End Property

        '''<remarks/>
        Public Property userJoin() As EmployeeSearchBasic
            Get
                Return Me.userJoinField
            End Get
            Set
                Me.userJoinField = value
            End Set
        End Property

        '''<remarks/>
        Public Property vendorJoin() As VendorSearchBasic
            Get
                Return Me.vendorJoinField
            End Get
            Set
                Me.vendorJoinField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("customSearchJoin")>  _
        Public Property customSearchJoin() As CustomSearchJoin()
            Get
                Return Me.customSearchJoinField
            End Get
            Set
                ' Nothing and an empty array both produce no customSearchJoin elements.
                Me.customSearchJoinField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Public Class ClassificationSearchBasic
        Inherits SearchRecordBasic

        ''' <summary>
        ''' Criteria holder in the common urn with external and internal identifier pairs, name
        ''' filters, an inactive flag, subsidiary and custom fields; DepartmentSearchBasic below has
        ''' exactly the same members.
        ''' </summary>
        Private externalIdField As SearchMultiSelectField

        Private externalIdStringField As SearchStringField

        Private internalIdField As SearchMultiSelectField

        ''' <summary>
        ''' Numeric form of the internal identifier, alongside the multi-select form in internalId;
        ''' each is its own element.
        ''' </summary>
        Private internalIdNumberField As SearchLongField

        ''' <summary>
        ''' An unset isInactive puts no condition on the inactive flag; it does not mean active
        ''' only.
        ''' </summary>
        Private isInactiveField As SearchBooleanField

        ''' <summary>
        ''' Two string criteria on the name, name and nameNoHierarchy, are separate elements and can
        ''' be set independently.
        ''' </summary>
        Private nameField As SearchStringField

        Private nameNoHierarchyField As SearchStringField

        Private subsidiaryField As SearchMultiSelectField

        ''' <summary>
        ''' Custom field criteria, serialized through the customFieldList wrapper as in
        ''' TimeEntrySearchBasic.
        ''' </summary>
        Private customFieldListField() As SearchCustomField

        '''<remarks/>
        Public Property externalId() As SearchMultiSelectField
            Get
                Return Me.externalIdField
            End Get
            Set
                Me.externalIdField = value
            End Set
        End Property

        '''<remarks/>
        Public Property externalIdString() As SearchStringField
            Get
                Return Me.externalIdStringField
            End Get
            Set
                Me.externalIdStringField = value
            End Set
        End Property

        '''<remarks/>
        Public Property internalId() As SearchMultiSelectField
            Get
                Return Me.internalIdField
            End Get
            Set
                Me.internalIdField = value
            End Set
        End Property

        '''<remarks/>
        Public Property internalIdNumber() As SearchLongField
            Get
                Return Me.internalIdNumberField
            End Get
            Set
                Me.internalIdNumberField = value
            End Set
        End Property

        '''<remarks/>
        Public Property isInactive() As SearchBooleanField
            Get
                Return Me.isInactiveField
            End Get
            Set
                Me.isInactiveField = value
            End Set
        End Property

        '''<remarks/>
        Public Property name() As SearchStringField
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property

        '''<remarks/>
        Public Property nameNoHierarchy() As SearchStringField
            Get
                Return Me.nameNoHierarchyField
            End Get
            Set
                Me.nameNoHierarchyField = value
            End Set
        End Property

        '''<remarks/>
        Public Property subsidiary() As SearchMultiSelectField
            Get
                Return Me.subsidiaryField
            End Get
            Set
                Me.subsidiaryField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("customField", [Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com", IsNullable:=False)>  _
        Public Property customFieldList() As SearchCustomField()
            Get
                ' Returns the stored array itself, so edits to its entries change the next
                ' serialized request.
                Return Me.customFieldListField
            End Get
            Set
                ' An empty array writes an empty customFieldList element, while Nothing writes
                ' none.
                Me.customFieldListField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Public Class DepartmentSearchBasic
        Inherits SearchRecordBasic

        ''' <summary>
        ''' Same member list as ClassificationSearchBasic; the two classes are maintained
        ''' separately, so a change to one does not carry over to the other.
        ''' </summary>
        Private externalIdField As SearchMultiSelectField

        Private externalIdStringField As SearchStringField

        Private internalIdField As SearchMultiSelectField

        Private internalIdNumberField As SearchLongField

        Private isInactiveField As SearchBooleanField

        ''' <summary>
        ''' Name criteria, paired with nameNoHierarchy below as two independent string elements.
        ''' </summary>
        Private nameField As SearchStringField

        Private nameNoHierarchyField As SearchStringField

        ''' <summary>
        ''' Subsidiary is a multi-select criterion here, as in the classification and time entry
        ''' basics.
        ''' </summary>
        Private subsidiaryField As SearchMultiSelectField

        Private customFieldListField() As SearchCustomField

        '''<remarks/>
        Public Property externalId() As SearchMultiSelectField
            Get
                Return Me.externalIdField
            End Get
            Set
                Me.externalIdField = value
            End Set
        End Property

        '''<remarks/>
        Public Property externalIdString() As SearchStringField
            Get
                Return Me.externalIdStringField
            End Get
            Set
                Me.externalIdStringField = value
            End Set
        End Property

        '''<remarks/>
        Public Property internalId() As SearchMultiSelectField
            Get
                Return Me.internalIdField
            End Get
            Set
                Me.internalIdField = value
            End Set
        End Property

        '''<remarks/>
        Public Property internalIdNumber() As SearchLongField
            Get
                Return Me.internalIdNumberField
            End Get
            Set
                Me.internalIdNumberField = value
            End Set
        End Property

        '''<remarks/>
        Public Property isInactive() As SearchBooleanField
            Get
                Return Me.isInactiveField
            End Get
            Set
                Me.isInactiveField = value
            End Set
        End Property

        '''<remarks/>
        Public Property name() As SearchStringField
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property

        '''<remarks/>
        Public Property nameNoHierarchy() As SearchStringField
            Get
                Return Me.nameNoHierarchyField
            End Get
            Set
                Me.nameNoHierarchyField = value
            End Set
        End Property

        '''<remarks/>
        Public Property subsidiary() As SearchMultiSelectField
            Get
                Return Me.subsidiaryField
            End Get
            Set
                Me.subsidiaryField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("customField", [Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com", IsNullable:=False)>  _
        Public Property customFieldList() As SearchCustomField()
            Get
                Return Me.customFieldListField
            End Get
            Set
                ' Nothing omits the custom field wrapper; an empty array keeps it as an empty
                ' element.
                Me.customFieldListField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Public Class LocationSearchBasic
        Inherits SearchRecordBasic

        ''' <summary>
        ''' Location criteria span address text, shipping and pickup settings, opening days and
        ''' times, coordinates and identifiers; all are optional and written in the declared, mostly
        ''' alphabetical order.
        ''' </summary>
        Private addressField As SearchStringField

        Private allowStorePickupField As SearchBooleanField

        ''' <summary>
        ''' autoAssignmentRegionSetting is one of five SearchEnumMultiSelectField criteria here,
        ''' with country, geolocationMethod, locationType and timeZone; they need enum multi-select
        ''' objects, not ordinary ones.
        ''' </summary>
        Private autoAssignmentRegionSettingField As SearchEnumMultiSelectField

        ''' <summary>
        ''' bufferStock is a SearchLongField while storePickupBufferStock is a SearchDoubleField, so
        ''' the two similar criteria take different field types.
        ''' </summary>
        Private bufferStockField As SearchLongField

        Private cityField As SearchStringField

        ''' <summary>
        ''' Country uses an enum multi-select field, while state and county are plain string
        ''' criteria.
        ''' </summary>
        Private countryField As SearchEnumMultiSelectField

        Private countyField As SearchStringField

        ''' <summary>
        ''' Two capacity criteria, dailyShippingCapacity and totalShippingCapacity, both
        ''' SearchLongField and independent of each other.
        ''' </summary>
        Private dailyShippingCapacityField As SearchLongField

        ''' <summary>
        ''' endTime and startTime are SearchDateField criteria; nothing here requires the end to
        ''' follow the start.
        ''' </summary>
        Private endTimeField As SearchDateField

        Private externalIdField As SearchMultiSelectField

        Private externalIdStringField As SearchStringField

        Private geolocationMethodField As SearchEnumMultiSelectField

        Private internalIdField As SearchMultiSelectField

        Private internalIdNumberField As SearchLongField

        ''' <summary>
        ''' The weekday flags are separate boolean criteria declared in alphabetical order, Friday
        ''' first, so they serialize in that order rather than calendar order.
        ''' </summary>
        Private isFridayField As SearchBooleanField

        Private isInactiveField As SearchBooleanField

        Private isMondayField As SearchBooleanField

        ''' <summary>
        ''' isOffice sits among the weekday flags only because of alphabetical ordering; it is an
        ''' unrelated boolean criterion.
        ''' </summary>
        Private isOfficeField As SearchBooleanField

        Private isSaturdayField As SearchBooleanField

        Private isSundayField As SearchBooleanField

        Private isThursdayField As SearchBooleanField

        Private isTuesdayField As SearchBooleanField

        Private isWednesdayField As SearchBooleanField

        ''' <summary>
        ''' Latitude and longitude are independent SearchDoubleField criteria; setting one does not
        ''' require the other.
        ''' </summary>
        Private latitudeField As SearchDoubleField

        Private locationTypeField As SearchEnumMultiSelectField

        Private longitudeField As SearchDoubleField

        ''' <summary>
        ''' Two inventory availability booleans, one general and one for store, kept in separate
        ''' fields.
        ''' </summary>
        Private makeInventoryAvailableField As SearchBooleanField

        Private makeInventoryAvailableStoreField As SearchBooleanField

        Private nameField As SearchStringField

        Private nameNoHierarchyField As SearchStringField

        ''' <summary>
        ''' Two pickup cut-off criteria, nextPickupCutOffTime and sameDayPickupCutOffTime, both date
        ''' fields.
        ''' </summary>
        Private nextPickupCutOffTimeField As SearchDateField

        Private phoneField As SearchStringField

        Private sameDayPickupCutOffTimeField As SearchDateField

        Private startTimeField As SearchDateField

        Private stateField As SearchStringField

        Private storePickupBufferStockField As SearchDoubleField

        Private subsidiaryField As SearchMultiSelectField

        Private timeZoneField As SearchEnumMultiSelectField

        Private totalShippingCapacityField As SearchLongField

        ''' <summary>
        ''' tranprefix is a string criterion; its lowercase spelling is also the serialized element
        ''' name.
        ''' </summary>
        Private tranprefixField As SearchStringField

        Private usesBinsField As SearchBooleanField

        Private zipField As SearchStringField

        ''' <summary>
        ''' Custom field criteria, serialized through the customFieldList wrapper with customField
        ''' items in the core urn.
        ''' </summary>
        Private customFieldListField() As SearchCustomField

        '''<remarks/>
        Public Property address() As SearchStringField
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
            End Set
        End Property

        '''<remarks/>
        Public Property allowStorePickup() As SearchBooleanField
            Get
                Return Me.allowStorePickupField
            End Get
            Set
                Me.allowStorePickupField = value
            End Set
        End Property

        '''<remarks/>
        Public Property autoAssignmentRegionSetting() As SearchEnumMultiSelectField
            Get
                Return Me.autoAssignmentRegionSettingField
            End Get
            Set
                Me.autoAssignmentRegionSettingField = value
            End Set
        End Property

        '''<remarks/>
        Public Property bufferStock() As SearchLongField
            Get
                Return Me.bufferStockField
            End Get
            Set
                Me.bufferStockField = value
            End Set
        End Property

        '''<remarks/>
        Public Property city() As SearchStringField
            Get
                Return Me.cityField
            End Get
            Set
                Me.cityField = value
            End Set
        End Property

        '''<remarks/>
        Public Property country() As SearchEnumMultiSelectField
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
            End Set
        End Property

        '''<remarks/>
        Public Property county() As SearchStringField
            Get
                Return Me.countyField
            End Get
            Set
                Me.countyField = value
            End Set
        End Property

        '''<remarks/>
        Public Property dailyShippingCapacity() As SearchLongField
            Get
                Return Me.dailyShippingCapacityField
            End Get
            Set
                Me.dailyShippingCapacityField = value
            End Set
        End Property

        '''<remarks/>
        Public Property endTime() As SearchDateField
            Get
                Return Me.endTimeField
            End Get
            Set
                Me.endTimeField = value
            End Set
        End Property

        '''<remarks/>
        Public Property externalId() As SearchMultiSelectField
            Get
                Return Me.externalIdField
            End Get
            Set
                Me.externalIdField = value
            End Set
        End Property

        '''<remarks/>
        Public Property externalIdString() As SearchStringField
            Get
                Return Me.externalIdStringField
            End Get
            Set
                Me.externalIdStringField = value
            End Set
        End Property

        '''<remarks/>
        Public Property geolocationMethod() As SearchEnumMultiSelectField
            Get
                Return Me.geolocationMethodField
            End Get
            Set
                Me.geolocationMethodField = value
            End Set
        End Property

        '''<remarks/>
        Public Property internalId() As SearchMultiSelectField
            Get
                Return Me.internalIdField
            End Get
            Set
                Me.internalIdField = value
            End Set
        End Property

        '''<remarks/>
        Public Property internalIdNumber() As SearchLongField
            Get
                Return Me.internalIdNumberField
            End Get
            Set
                Me.internalIdNumberField = value
            End Set
        End Property

        '''<remarks/>
        Public Property isFriday() As SearchBooleanField
            Get
                Return Me.isFridayField
            End Get
            Set
                ' Setting one weekday flag leaves the others unset; each day needs its own
                ' SearchBooleanField.
                Me.isFridayField = value
            End Set
        End Property

        '''<remarks/>
        Public Property isInactive() As SearchBooleanField
            Get
                Return Me.isInactiveField
            End Get
            Set
                Me.isInactiveField = value
            End Set
        End Property

        '''<remarks/>
        Public Property isMonday() As SearchBooleanField
            Get
                Return Me.isMondayField
            End Get
            Set
                Me.isMondayField = value
            End Set
        End Property

        '''<remarks/>
        Public Property isOffice() As SearchBooleanField
            Get
                Return Me.isOfficeField
            End Get
            Set
                Me.isOfficeField = value
            End Set
        End Property

        '''<remarks/>
        Public Property isSaturday() As SearchBooleanField
            Get
                Return Me.isSaturdayField
            End Get
            Set
                Me.isSaturdayField = value
            End Set
        End Property

        '''<remarks/>
        Public Property isSunday() As SearchBooleanField
            Get
                Return Me.isSundayField
            End Get
            Set
                Me.isSundayField = value
            End Set
        End Property

        '''<remarks/>
        Public Property isThursday() As SearchBooleanField
            Get
                Return Me.isThursdayField
            End Get
            Set
                Me.isThursdayField = value
            End Set
        End Property

        '''<remarks/>
        Public Property isTuesday() As SearchBooleanField
            Get
                Return Me.isTuesdayField
            End Get
            Set
                Me.isTuesdayField = value
            End Set
        End Property

        '''<remarks/>
        Public Property isWednesday() As SearchBooleanField
            Get
                Return Me.isWednesdayField
            End Get
            Set
                Me.isWednesdayField = value
            End Set
        End Property

        '''<remarks/>
        Public Property latitude() As SearchDoubleField
            Get
                Return Me.latitudeField
            End Get
            Set
                ' Stores the latitude criterion as given, without range checks.
                Me.latitudeField = value
            End Set
        End Property

        '''<remarks/>
        Public Property locationType() As SearchEnumMultiSelectField
            Get
                Return Me.locationTypeField
            End Get
            Set
                Me.locationTypeField = value
            End Set
        End Property

        '''<remarks/>
        Public Property longitude() As SearchDoubleField
            Get
                Return Me.longitudeField
            End Get
            Set
                Me.longitudeField = value
            End Set
        End Property

        '''<remarks/>
        Public Property makeInventoryAvailable() As SearchBooleanField
            Get
                Return Me.makeInventoryAvailableField
            End Get
            Set
                Me.makeInventoryAvailableField = value
            End Set
        End Property

        '''<remarks/>
        Public Property makeInventoryAvailableStore() As SearchBooleanField
            Get
                Return Me.makeInventoryAvailableStoreField
            End Get
            Set
                Me.makeInventoryAvailableStoreField = value
            End Set
        End Property

        '''<remarks/>
        Public Property name() As SearchStringField
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property

        '''<remarks/>
        Public Property nameNoHierarchy() As SearchStringField
            Get
                Return Me.nameNoHierarchyField
            End Get
            Set
                Me.nameNoHierarchyField = value
            End Set
        End Property

        '''<remarks/>
        Public Property nextPickupCutOffTime() As SearchDateField
            Get
                Return Me.nextPickupCutOffTimeField
            End Get
            Set
                Me.nextPickupCutOffTimeField = value
            End Set
        End Property

        '''<remarks/>
        Public Property phone() As SearchStringField
            Get
                Return Me.phoneField
            End Get
            Set
                Me.phoneField = value
            End Set
        End Property

        '''<remarks/>
        Public Property sameDayPickupCutOffTime() As SearchDateField
            Get
                Return Me.sameDayPickupCutOffTimeField
            End Get
            Set
                Me.sameDayPickupCutOffTimeField = value
            End Set
        End Property

        '''<remarks/>
        Public Property startTime() As SearchDateField
            Get
                Return Me.startTimeField
            End Get
            Set
                Me.startTimeField = value
            End Set
        End Property

        '''<remarks/>
        Public Property state() As SearchStringField
            Get
                Return Me.stateField
            End Get
            Set
                Me.stateField = value
            End Set
        End Property

        '''<remarks/>
        Public Property storePickupBufferStock() As SearchDoubleField
            Get
                Return Me.storePickupBufferStockField
            End Get
            Set
                ' Stores the double-typed pickup buffer criterion; a SearchLongField cannot be
                ' assigned here.
                Me.storePickupBufferStockField = value
            End Set
        End Property

        '''<remarks/>
        Public Property subsidiary() As SearchMultiSelectField
            Get
                Return Me.subsidiaryField
            End Get
            Set
                Me.subsidiaryField = value
            End Set
        End Property

        '''<remarks/>
        Public Property timeZone() As SearchEnumMultiSelectField
            Get
                Return Me.timeZoneField
            End Get
            Set
                ' Time zone takes an enum multi-select object like country and locationType.
                Me.timeZoneField = value
            End Set
        End Property

        '''<remarks/>
        Public Property totalShippingCapacity() As SearchLongField
            Get
                Return Me.totalShippingCapacityField
            End Get
            Set
                Me.totalShippingCapacityField = value
            End Set
        End Property

        '''<remarks/>
        Public Property tranprefix() As SearchStringField
            Get
                Return Me.tranprefixField
            End Get
            Set
                Me.tranprefixField = value
            End Set
        End Property

        '''<remarks/>
        Public Property usesBins() As SearchBooleanField
            Get
                Return Me.usesBinsField
            End Get
            Set
                Me.usesBinsField = value
            End Set
        End Property

        '''<remarks/>
        Public Property zip() As SearchStringField
            Get
                Return Me.zipField
            End Get
            Set
                Me.zipField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("customField", [Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com", IsNullable:=False)>  _
        Public Property customFieldList() As SearchCustomField()
            Get
                ' Returns the stored array itself rather than a copy.
                Return Me.customFieldListField
            End Get
            Set
                ' Nothing omits the customFieldList element, while an empty array writes it empty.
                Me.customFieldListField = value
            End Set
        End Property
    End Class

End Namespace
