Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.netsuite.webservices
    
    ''' <summary>
    ''' Carries a time-bill search for XML transport. The criteria and columns are written as child
    ''' elements, and the two identifier strings are written as attributes on the same element.
    ''' Nothing in the class checks which members are set. XmlSerializer leaves a Nothing member out
    ''' of the output, so any mix of criteria, columns and identifiers is written exactly as
    ''' assigned. SerializableAttribute lets binary formatters copy the four private fields
    ''' directly, and DebuggerStepThroughAttribute makes step-into skip these accessors.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:employees_2018_2.transactions.webservices.netsuite.com")>  _
    Public Class TimeBillSearchAdvanced
        Inherits SearchRecord
        
        ''' <summary>
        ''' Stores the reference the setter received, with no copy. A caller that keeps its
        ''' TimeBillSearch and edits it later changes what this object serializes next time.
        ''' </summary>
        Private criteriaField As TimeBillSearch
        
        ''' <summary>
        ''' Column selection, independent of criteriaField. Either one may be Nothing while the
        ''' other is set, and nothing here links the two.
        ''' </summary>
        Private columnsField As TimeBillSearchRow
        
        ''' <summary>
        ''' Neither identifier string is validated. Nothing omits the attribute entirely, while an
        ''' empty string is still written as an attribute with an empty value.
        ''' </summary>
        Private savedSearchIdField As String
        
        Private savedSearchScriptIdField As String
        
        ''' <summary>
        ''' Written as a child element named criteria with TimeBillSearch content. Assigning Nothing
        ''' removes that element from the next serialization, since the accessors do no checking.
        ''' </summary>
        Public Property criteria() As TimeBillSearch
            Get
                Return Me.criteriaField
            End Get
            Set
                Me.criteriaField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Written as a child element named columns. Its content follows TimeBillSearchRow, not
        ''' TimeBillSearch, so criteria types cannot be placed here by mistake.
        ''' </summary>
        Public Property columns() As TimeBillSearchRow
            Get
                Return Me.columnsField
            End Get
            Set
                Me.columnsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlAttributeAttribute makes this an attribute of the enclosing element rather than a
        ''' child element, so it can only hold a simple string value.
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
        ''' Also an attribute, written beside savedSearchId. Both can be set at once, because the
        ''' class does not enforce a choice between them.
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
    ''' Criteria for a time-bill search: basic filters on the record itself plus one typed slot per
    ''' related record type. Each slot is written as its own child element named after the property,
    ''' and unset slots are omitted, so the XML holds only the filters assigned. Several slots share
    ''' a type; for example, employeeJoin and userJoin both hold EmployeeSearchBasic. The element
    ''' name, not the type, tells them apart, so renaming a property changes the XML the service
    ''' receives.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:employees_2018_2.transactions.webservices.netsuite.com")>  _
    Public Class TimeBillSearch
        Inherits SearchRecord
        
        ''' <summary>
        ''' Filters on the time-bill record itself. The join fields below filter related records
        ''' instead.
        ''' </summary>
        Private basicField As TimeBillSearchBasic
        
        Private callJoinField As PhoneCallSearchBasic
        
        Private caseJoinField As SupportCaseSearchBasic
        
        Private chargeJoinField As ChargeSearchBasic
        
        Private classJoinField As ClassificationSearchBasic
        
        Private customerJoinField As CustomerSearchBasic
        
        Private departmentJoinField As DepartmentSearchBasic
        
        ''' <summary>
        ''' Same type as userJoinField. Keep the two properties separate, because the serializer
        ''' takes each element name from its property name.
        ''' </summary>
        Private employeeJoinField As EmployeeSearchBasic
        
        Private eventJoinField As CalendarEventSearchBasic
        
        Private itemJoinField As ItemSearchBasic
        
        ''' <summary>
        ''' Holds JobSearchBasic. This is a different type from HcmJobSearchBasic, which
        ''' EmployeeSearch.hcmJobJoin uses.
        ''' </summary>
        Private jobJoinField As JobSearchBasic
        
        Private locationJoinField As LocationSearchBasic
        
        Private projectTaskJoinField As ProjectTaskSearchBasic
        
        Private projectTaskAssignmentJoinField As ProjectTaskAssignmentSearchBasic
        
        Private resourceAllocationJoinField As ResourceAllocationSearchBasic
        
        Private taskJoinField As TaskSearchBasic
        
        ''' <summary>
        ''' A second EmployeeSearchBasic slot. Assigning one instance to both employeeJoin and
        ''' userJoin writes its content twice, once under each element name.
        ''' </summary>
        Private userJoinField As EmployeeSearchBasic
        
        Private vendorJoinField As VendorSearchBasic
        
        Private timeSheetJoinField As TimeSheetSearchBasic
        
        ''' <summary>
        ''' An array, so several custom joins can be supplied at once. The emitted elements follow
        ''' the array's order.
        ''' </summary>
        Private customSearchJoinField() As CustomSearchJoin
        
        ''' <summary>
        ''' Written as the basic element. A Nothing value means no record-level filters are written.
        ''' </summary>
        Public Property basic() As TimeBillSearchBasic
            Get
                Return Me.basicField
            End Get
            Set
                Me.basicField = value
            End Set
        End Property
        
        Public Property callJoin() As PhoneCallSearchBasic
            Get
                Return Me.callJoinField
            End Get
            Set
                Me.callJoinField = value
            End Set
        End Property
        
        Public Property caseJoin() As SupportCaseSearchBasic
            Get
                Return Me.caseJoinField
            End Get
            Set
                Me.caseJoinField = value
            End Set
        End Property
        
        Public Property chargeJoin() As ChargeSearchBasic
            Get
                Return Me.chargeJoinField
            End Get
            Set
                Me.chargeJoinField = value
            End Set
        End Property
        
        Public Property classJoin() As ClassificationSearchBasic
            Get
                Return Me.classJoinField
            End Get
            Set
                Me.classJoinField = value
            End Set
        End Property
        
        Public Property customerJoin() As CustomerSearchBasic
            Get
                Return Me.customerJoinField
            End Get
            Set
                Me.customerJoinField = value
            End Set
        End Property
        
        Public Property departmentJoin() As DepartmentSearchBasic
            Get
                Return Me.departmentJoinField
            End Get
            Set
                Me.departmentJoinField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shares EmployeeSearchBasic with userJoin and with EmployeeSearch.basic, so one filter
        ''' object built for an employee can be assigned here.
        ''' </summary>
        Public Property employeeJoin() As EmployeeSearchBasic
            Get
                Return Me.employeeJoinField
            End Get
            Set
                Me.employeeJoinField = value
            End Set
        End Property
        
        Public Property eventJoin() As CalendarEventSearchBasic
            Get
                Return Me.eventJoinField
            End Get
            Set
                Me.eventJoinField = value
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
        
        Public Property jobJoin() As JobSearchBasic
            Get
                Return Me.jobJoinField
            End Get
            Set
                Me.jobJoinField = value
            End Set
        End Property
        
        Public Property locationJoin() As LocationSearchBasic
            Get
                Return Me.locationJoinField
            End Get
            Set
                Me.locationJoinField = value
            End Set
        End Property
        
        Public Property projectTaskJoin() As ProjectTaskSearchBasic
            Get
                Return Me.projectTaskJoinField
            End Get
            Set
                Me.projectTaskJoinField = value
            End Set
        End Property
        
        Public Property projectTaskAssignmentJoin() As ProjectTaskAssignmentSearchBasic
            Get
                Return Me.projectTaskAssignmentJoinField
            End Get
            Set
                Me.projectTaskAssignmentJoinField = value
            End Set
        End Property
        
        Public Property resourceAllocationJoin() As ResourceAllocationSearchBasic
            Get
                Return Me.resourceAllocationJoinField
            End Get
            Set
                Me.resourceAllocationJoinField = value
            End Set
        End Property
        
        Public Property taskJoin() As TaskSearchBasic
            Get
                Return Me.taskJoinField
            End Get
            Set
                Me.taskJoinField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Distinct from employeeJoin only by element name; the filter type is identical.
        ''' </summary>
        Public Property userJoin() As EmployeeSearchBasic
            Get
                Return Me.userJoinField
            End Get
            Set
                Me.userJoinField = value
            End Set
        End Property
        
        Public Property vendorJoin() As VendorSearchBasic
            Get
                Return Me.vendorJoinField
            End Get
            Set
                Me.vendorJoinField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Last typed join slot, declared before customSearchJoin. XmlSerializer emits members in
        ''' declaration order, so where a new property is declared decides where its element
        ''' appears.
        ''' </summary>
        Public Property timeSheetJoin() As TimeSheetSearchBasic
            Get
                Return Me.timeSheetJoinField
            End Get
            Set
                Me.timeSheetJoinField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlElementAttribute on an array writes each entry as a repeated customSearchJoin element
        ''' directly under the search element, with no wrapping list element. A Nothing or empty
        ''' array writes nothing. Example: an array of two joins yields two sibling customSearchJoin
        ''' elements.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("customSearchJoin")>  _
        Public Property customSearchJoin() As CustomSearchJoin()
            Get
                ' Returns the stored array reference, not a copy. Changes a caller makes to its
                ' elements show up in this object.
                Return Me.customSearchJoinField
            End Get
            Set
                Me.customSearchJoinField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Same shape as TimeBillSearchAdvanced, but bound to HcmJobSearch and HcmJobSearchRow. It is
    ''' placed in the lists namespace rather than the transactions one, so its elements are
    ''' qualified differently when written.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:employees_2018_2.lists.webservices.netsuite.com")>  _
    Public Class HcmJobSearchAdvanced
        Inherits SearchRecord
        
        ''' <summary>
        ''' Holds the HcmJobSearch criteria reference as given. It may be Nothing when only the
        ''' identifiers or columns are supplied.
        ''' </summary>
        Private criteriaField As HcmJobSearch
        
        ''' <summary>
        ''' Column selection of type HcmJobSearchRow. It is set and serialized independently of
        ''' criteriaField.
        ''' </summary>
        Private columnsField As HcmJobSearchRow
        
        Private savedSearchIdField As String
        
        Private savedSearchScriptIdField As String
        
        Public Property criteria() As HcmJobSearch
            Get
                Return Me.criteriaField
            End Get
            Set
                Me.criteriaField = value
            End Set
        End Property
        
        Public Property columns() As HcmJobSearchRow
            Get
                Return Me.columnsField
            End Get
            Set
                Me.columnsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Written as an attribute. Nothing omits it, and an empty string writes it with an empty
        ''' value.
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
        ''' Written as a second attribute alongside savedSearchId, with no check that only one is
        ''' set.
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
    ''' Criteria with a single typed join. employeeJoin filters the related employee through
    ''' EmployeeSearchBasic, the same type EmployeeSearch.basic uses, so one filter object fits
    ''' either position.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:employees_2018_2.lists.webservices.netsuite.com")>  _
    Public Class HcmJobSearch
        Inherits SearchRecord
        
        ''' <summary>
        ''' Record-level filters, defined by HcmJobSearchBasic below.
        ''' </summary>
        Private basicField As HcmJobSearchBasic
        
        ''' <summary>
        ''' Only typed join here. Any other related-record filter must go through
        ''' customSearchJoinField.
        ''' </summary>
        Private employeeJoinField As EmployeeSearchBasic
        
        Private customSearchJoinField() As CustomSearchJoin
        
        Public Property basic() As HcmJobSearchBasic
            Get
                Return Me.basicField
            End Get
            Set
                Me.basicField = value
            End Set
        End Property
        
        Public Property employeeJoin() As EmployeeSearchBasic
            Get
                Return Me.employeeJoinField
            End Get
            Set
                Me.employeeJoinField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Each array entry becomes a sibling customSearchJoin element with no wrapper. Nothing or
        ''' an empty array produces no element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("customSearchJoin")>  _
        Public Property customSearchJoin() As CustomSearchJoin()
            Get
                Return Me.customSearchJoinField
            End Get
            Set
                Me.customSearchJoinField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Field-level filters for the record. Its XmlType namespace is the common platform namespace,
    ''' unlike the search wrappers, so its content is qualified there. Each property holds a typed
    ''' search field (string, multi-select, long or boolean), and Nothing leaves that condition out,
    ''' so only assigned conditions are written.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Public Class HcmJobSearchBasic
        Inherits SearchRecordBasic
        
        ''' <summary>
        ''' A string-match condition on the description. Nothing skips it.
        ''' </summary>
        Private descriptionField As SearchStringField
        
        ''' <summary>
        ''' The external id is covered twice: here as a multi-select, and in externalIdStringField
        ''' as a string match. Nothing prevents setting both, and both are then written.
        ''' </summary>
        Private externalIdField As SearchMultiSelectField
        
        Private externalIdStringField As SearchStringField
        
        ''' <summary>
        ''' The internal id appears as a multi-select here and as a long comparison in
        ''' internalIdNumberField. The two are separate elements and are written independently.
        ''' </summary>
        Private internalIdField As SearchMultiSelectField
        
        Private internalIdNumberField As SearchLongField
        
        ''' <summary>
        ''' A boolean condition. Leaving it Nothing omits the condition rather than sending false.
        ''' </summary>
        Private isInactiveField As SearchBooleanField
        
        ''' <summary>
        ''' The jobId and title string conditions are separate elements with the same
        ''' SearchStringField type.
        ''' </summary>
        Private jobIdField As SearchStringField
        
        Private titleField As SearchStringField
        
        ''' <summary>
        ''' An array of custom field conditions, written through customFieldList with a wrapper
        ''' element, unlike the customSearchJoin arrays elsewhere in this namespace.
        ''' </summary>
        Private customFieldListField() As SearchCustomField
        
        Public Property description() As SearchStringField
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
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
        
        Public Property isInactive() As SearchBooleanField
            Get
                Return Me.isInactiveField
            End Get
            Set
                Me.isInactiveField = value
            End Set
        End Property
        
        Public Property jobId() As SearchStringField
            Get
                Return Me.jobIdField
            End Get
            Set
                Me.jobIdField = value
            End Set
        End Property
        
        Public Property title() As SearchStringField
            Get
                Return Me.titleField
            End Get
            Set
                Me.titleField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Written as a customFieldList wrapper element containing one customField element per
        ''' entry, in the core platform namespace. IsNullable false means a Nothing entry is not
        ''' written as an xsi:nil element, and a Nothing array leaves the wrapper out.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("customField", Namespace:="urn:core_2018_2.platform.webservices.netsuite.com", IsNullable:=false)>  _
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
    ''' Same pattern as the other advanced searches: PayrollItemSearch criteria and
    ''' PayrollItemSearchRow columns as elements, plus two string identifiers as attributes, all in
    ''' the lists namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:employees_2018_2.lists.webservices.netsuite.com")>  _
    Public Class PayrollItemSearchAdvanced
        Inherits SearchRecord
        
        ''' <summary>
        ''' Holds the PayrollItemSearch criteria reference as given, with no copy.
        ''' </summary>
        Private criteriaField As PayrollItemSearch
        
        Private columnsField As PayrollItemSearchRow
        
        Private savedSearchIdField As String
        
        Private savedSearchScriptIdField As String
        
        Public Property criteria() As PayrollItemSearch
            Get
                Return Me.criteriaField
            End Get
            Set
                Me.criteriaField = value
            End Set
        End Property
        
        Public Property columns() As PayrollItemSearchRow
            Get
                Return Me.columnsField
            End Get
            Set
                Me.columnsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Attribute; Nothing omits it and an empty string is still written.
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
        ''' Attribute written beside savedSearchId; the two are not checked against each other.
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
    ''' Holds only basic filters and custom joins, with no typed join slots. In this type,
    ''' related-record filtering goes through customSearchJoin alone.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:employees_2018_2.lists.webservices.netsuite.com")>  _
    Public Class PayrollItemSearch
        Inherits SearchRecord
        
        ''' <summary>
        ''' Its type, PayrollItemSearchBasic, supplies the record-level conditions. Nothing writes
        ''' no basic element.
        ''' </summary>
        Private basicField As PayrollItemSearchBasic
        
        Private customSearchJoinField() As CustomSearchJoin
        
        Public Property basic() As PayrollItemSearchBasic
            Get
                Return Me.basicField
            End Get
            Set
                Me.basicField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Repeated customSearchJoin elements, one per array entry, with no wrapper. An empty array
        ''' is the same as none.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("customSearchJoin")>  _
        Public Property customSearchJoin() As CustomSearchJoin()
            Get
                Return Me.customSearchJoinField
            End Get
            Set
                Me.customSearchJoinField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Employee search wrapper: EmployeeSearch criteria and EmployeeSearchRow columns as elements,
    ''' with the two identifier strings as attributes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:employees_2018_2.lists.webservices.netsuite.com")>  _
    Public Class EmployeeSearchAdvanced
        Inherits SearchRecord
        
        ''' <summary>
        ''' Holds the EmployeeSearch criteria reference. Edits to that object after assignment
        ''' affect this one.
        ''' </summary>
        Private criteriaField As EmployeeSearch
        
        Private columnsField As EmployeeSearchRow
        
        Private savedSearchIdField As String
        
        Private savedSearchScriptIdField As String
        
        Public Property criteria() As EmployeeSearch
            Get
                Return Me.criteriaField
            End Get
            Set
                Me.criteriaField = value
            End Set
        End Property
        
        Public Property columns() As EmployeeSearchRow
            Get
                Return Me.columnsField
            End Get
            Set
                Me.columnsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Attribute; Nothing omits it.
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
        ''' Second attribute, independent of savedSearchId.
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
    ''' Criteria for an employee search, with joins that mirror those seen elsewhere. timeJoin
    ''' filters with TimeBillSearchBasic and hcmJobJoin with HcmJobSearchBasic, the same types
    ''' TimeBillSearch and HcmJobSearch use for their own records. Only joins that are assigned are
    ''' written.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:employees_2018_2.lists.webservices.netsuite.com")>  _
    Public Class EmployeeSearch
        Inherits SearchRecord
        
        Private basicField As EmployeeSearchBasic
        
        Private campaignResponseJoinField As CampaignSearchBasic
        
        Private chargeJoinField As ChargeSearchBasic
        
        Private departmentJoinField As DepartmentSearchBasic
        
        Private fileJoinField As FileSearchBasic
        
        ''' <summary>
        ''' Uses HcmJobSearchBasic, the same type as HcmJobSearch.basic, so job conditions can be
        ''' built once and used from either side.
        ''' </summary>
        Private hcmJobJoinField As HcmJobSearchBasic
        
        Private locationJoinField As LocationSearchBasic
        
        ''' <summary>
        ''' messagesJoin, messagesFromJoin and messagesToJoin all hold MessageSearchBasic. Only the
        ''' property names keep them apart in the XML, so a filter assigned to the wrong one is
        ''' still accepted here.
        ''' </summary>
        Private messagesJoinField As MessageSearchBasic
        
        Private messagesFromJoinField As MessageSearchBasic
        
        Private messagesToJoinField As MessageSearchBasic
        
        Private resourceAllocationJoinField As ResourceAllocationSearchBasic
        
        Private subsidiaryJoinField As SubsidiarySearchBasic
        
        ''' <summary>
        ''' Holds TimeBillSearchBasic, the type TimeBillSearch.basic uses, so time-bill conditions
        ''' can filter employees here.
        ''' </summary>
        Private timeJoinField As TimeBillSearchBasic
        
        Private transactionJoinField As TransactionSearchBasic
        
        ''' <summary>
        ''' Same type as basicField. Assigning one EmployeeSearchBasic instance to both writes its
        ''' content twice, once under basic and once under userJoin.
        ''' </summary>
        Private userJoinField As EmployeeSearchBasic
        
        Private userNotesJoinField As NoteSearchBasic
        
        ''' <summary>
        ''' An array of custom joins, written as repeated sibling elements.
        ''' </summary>
        Private customSearchJoinField() As CustomSearchJoin
        
        Public Property basic() As EmployeeSearchBasic
            Get
                Return Me.basicField
            End Get
            Set
                Me.basicField = value
            End Set
        End Property
        
        Public Property campaignResponseJoin() As CampaignSearchBasic
            Get
                Return Me.campaignResponseJoinField
            End Get
            Set
                Me.campaignResponseJoinField = value
            End Set
        End Property
        
        Public Property chargeJoin() As ChargeSearchBasic
            Get
                Return Me.chargeJoinField
            End Get
            Set
                Me.chargeJoinField = value
            End Set
        End Property
        
        Public Property departmentJoin() As DepartmentSearchBasic
            Get
                Return Me.departmentJoinField
            End Get
            Set
                Me.departmentJoinField = value
            End Set
        End Property
        
        Public Property fileJoin() As FileSearchBasic
            Get
                Return Me.fileJoinField
            End Get
            Set
                Me.fileJoinField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Written as the hcmJobJoin element. Nothing omits the job filter entirely.
        ''' </summary>
        Public Property hcmJobJoin() As HcmJobSearchBasic
            Get
                Return Me.hcmJobJoinField
            End Get
            Set
                Me.hcmJobJoinField = value
            End Set
        End Property
        
        Public Property locationJoin() As LocationSearchBasic
            Get
                Return Me.locationJoinField
            End Get
            Set
                Me.locationJoinField = value
            End Set
        End Property
        
        Public Property messagesJoin() As MessageSearchBasic
            Get
                Return Me.messagesJoinField
            End Get
            Set
                Me.messagesJoinField = value
            End Set
        End Property
        
        Public Property messagesFromJoin() As MessageSearchBasic
            Get
                Return Me.messagesFromJoinField
            End Get
            Set
                Me.messagesFromJoinField = value
            End Set
        End Property
        
        Public Property messagesToJoin() As MessageSearchBasic
            Get
                Return Me.messagesToJoinField
            End Get
            Set
                Me.messagesToJoinField = value
            End Set
        End Property
        
        Public Property resourceAllocationJoin() As ResourceAllocationSearchBasic
            Get
                Return Me.resourceAllocationJoinField
            End Get
            Set
                Me.resourceAllocationJoinField = value
            End Set
        End Property
        
        Public Property subsidiaryJoin() As SubsidiarySearchBasic
            Get
                Return Me.subsidiaryJoinField
            End Get
            Set
                Me.subsidiaryJoinField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The element name is timeJoin, not timeBillJoin. The serializer uses the property name as
        ''' it stands.
        ''' </summary>
        Public Property timeJoin() As TimeBillSearchBasic
            Get
                Return Me.timeJoinField
            End Get
            Set
                Me.timeJoinField = value
            End Set
        End Property
        
        Public Property transactionJoin() As TransactionSearchBasic
            Get
                Return Me.transactionJoinField
            End Get
            Set
                Me.transactionJoinField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The same filter type as basic, separated from it only by the element name userJoin.
        ''' </summary>
        Public Property userJoin() As EmployeeSearchBasic
            Get
                Return Me.userJoinField
            End Get
            Set
                Me.userJoinField = value
            End Set
        End Property
        
        Public Property userNotesJoin() As NoteSearchBasic
            Get
                Return Me.userNotesJoinField
            End Get
            Set
                Me.userNotesJoinField = value
            End Set
        End Property
        
        ''' <summary>
        ''' One customSearchJoin element per array entry, with no wrapper. Nothing or an empty array
        ''' writes nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("customSearchJoin")>  _
        Public Property customSearchJoin() As CustomSearchJoin()
            Get
                ' Returns the stored array reference, so callers share its elements with this
                ' object.
                Return Me.customSearchJoinField
            End Get
            Set
                Me.customSearchJoinField = value
            End Set
        End Property
    End Class
End Namespace
