' Defines XML-serializable search messages for scheduling and activity records of the NetSuite web
' services: resource allocations, project tasks, phone calls, tasks and calendar events. Each
' plain search class holds a basic criteria object for the record itself, optional criteria
' objects for related records (one join property each), and a repeatable list of custom joins.
' Each advanced class wraps one plain search as its criteria, adds a columns object of the
' matching row type, and carries two string attributes, savedSearchId and savedSearchScriptId. No
' member holds logic, because every property stores and returns its backing field unchanged. What
' reaches the wire therefore depends only on which properties the caller sets and on
' XmlSerializer's rules for nulls, arrays and attributes.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.netsuite.webservices
    
    ''' <summary>
    ''' Holds the criteria for resource allocation records as a SearchRecord subtype. The XmlType
    ''' namespace qualifies this type's XML name, and that qualified name is what appears in
    ''' xsi:type whenever an instance is written in place of its base SearchRecord, so editing the
    ''' namespace string changes what every serialized instance carries. Serializable lets runtime
    ''' serialization copy the private fields. DebuggerStepThrough makes the debugger step over
    ''' these trivial accessors rather than into them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:scheduling_2018_2.activities.webservices.netsuite.com")>  _
    Public Class ResourceAllocationSearch
        Inherits SearchRecord
        
        ''' <summary>
        ''' Filters on the resource allocation record's own fields. When this is left Nothing,
        ''' XmlSerializer writes no basic element, so no own-field filter is sent.
        ''' </summary>
        Private basicField As ResourceAllocationSearchBasic
        
        ''' <summary>
        ''' Each join field holds criteria for one related record type. A join left Nothing produces
        ''' no element, so only the relations the caller actually sets take part in the search.
        ''' </summary>
        Private customerJoinField As CustomerSearchBasic
        
        ''' <summary>
        ''' employeeJoinField and userJoinField share the type EmployeeSearchBasic, so only the
        ''' element name, which comes from the property name, tells the receiver which relation the
        ''' criteria apply to. Assigning criteria to the wrong one still compiles and serializes,
        ''' but it filters a different relation.
        ''' </summary>
        Private employeeJoinField As EmployeeSearchBasic
        
        Private jobJoinField As JobSearchBasic
        
        Private projectTaskJoinField As ProjectTaskSearchBasic
        
        ''' <summary>
        ''' requestedByJoinField and resourceJoinField are both EntitySearchBasic, which gives the
        ''' same hazard as the two employee joins: the type cannot catch a mix-up, and only the
        ''' property used decides the element name.
        ''' </summary>
        Private requestedByJoinField As EntitySearchBasic
        
        Private resourceJoinField As EntitySearchBasic
        
        Private userJoinField As EmployeeSearchBasic
        
        Private vendorJoinField As VendorSearchBasic
        
        ''' <summary>
        ''' Array of custom joins. It is Nothing until assigned, and nothing here creates it, so
        ''' callers must allocate it themselves before adding entries.
        ''' </summary>
        Private customSearchJoinField() As CustomSearchJoin
        
        ''' <summary>
        ''' No XmlElement attribute overrides these property names, so each camel-case name is
        ''' written verbatim as the child element name. Renaming a property therefore renames the
        ''' element on the wire and stops incoming elements of the old name from binding.
        ''' </summary>
        Public Property basic() As ResourceAllocationSearchBasic
            Get
                Return Me.basicField
            End Get
            Set
                Me.basicField = value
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
        
        Public Property employeeJoin() As EmployeeSearchBasic
            Get
                Return Me.employeeJoinField
            End Get
            Set
                Me.employeeJoinField = value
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
        
        Public Property projectTaskJoin() As ProjectTaskSearchBasic
            Get
                Return Me.projectTaskJoinField
            End Get
            Set
                Me.projectTaskJoinField = value
            End Set
        End Property
        
        Public Property requestedByJoin() As EntitySearchBasic
            Get
                Return Me.requestedByJoinField
            End Get
            Set
                Me.requestedByJoinField = value
            End Set
        End Property
        
        Public Property resourceJoin() As EntitySearchBasic
            Get
                Return Me.resourceJoinField
            End Get
            Set
                Me.resourceJoinField = value
            End Set
        End Property
        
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
        ''' XmlElement on an array property makes XmlSerializer write each item as a sibling
        ''' customSearchJoin element with no wrapping element. For example, a two-item array yields
        ''' two consecutive customSearchJoin elements, and Nothing or an empty array yields none. On
        ''' reading, all such siblings are gathered back into one array.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("customSearchJoin")>  _
        Public Property customSearchJoin() As CustomSearchJoin()
            Get
                Return Me.customSearchJoinField
            End Get
            Set
                ' The setter stores the caller's array reference itself, not a copy. Changes made
                ' to that array's items after assignment still appear when this object is
                ' serialized.
                Me.customSearchJoinField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Pairs project task criteria with a project task columns object. It inherits SearchRecord
    ''' just like the plain search classes, so either form can be passed wherever a SearchRecord is
    ''' expected.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:scheduling_2018_2.activities.webservices.netsuite.com")>  _
    Public Class ProjectTaskSearchAdvanced
        Inherits SearchRecord
        
        ''' <summary>
        ''' Filter criteria for this advanced search, using the ProjectTaskSearch class defined
        ''' below. All of its joins, including predecessor and successor, are available here.
        ''' </summary>
        Private criteriaField As ProjectTaskSearch
        
        ''' <summary>
        ''' Columns object of type ProjectTaskSearchRow. Like every other member, it is serialized
        ''' only when set.
        ''' </summary>
        Private columnsField As ProjectTaskSearchRow
        
        ''' <summary>
        ''' Both saved-search strings are serialized as XML attributes on this record's own element
        ''' rather than as child elements. Either one left Nothing is omitted from the output.
        ''' </summary>
        Private savedSearchIdField As String
        
        Private savedSearchScriptIdField As String
        
        Public Property criteria() As ProjectTaskSearch
            Get
                Return Me.criteriaField
            End Get
            Set
                Me.criteriaField = value
            End Set
        End Property
        
        Public Property columns() As ProjectTaskSearchRow
            Get
                Return Me.columnsField
            End Get
            Set
                Me.columnsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlAttribute moves this value from a child element to an attribute. Removing the
        ''' attribute would turn it into a savedSearchId child element, and that changes the XML
        ''' shape the service receives.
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
        ''' This second identifier is also an attribute. Nothing here stops both attributes and
        ''' criteria from being set at once, so whatever combination the caller assigns is sent as
        ''' is.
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
    ''' Criteria for project task records. It has ten relation-specific joins plus the custom join
    ''' list, and any of them can be combined in one search.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:scheduling_2018_2.activities.webservices.netsuite.com")>  _
    Public Class ProjectTaskSearch
        Inherits SearchRecord
        
        ''' <summary>
        ''' Filters on the project task itself. Note that basic, predecessorJoin and successorJoin
        ''' all have the type ProjectTaskSearchBasic, so the same criteria class means three
        ''' different things depending on which property holds it.
        ''' </summary>
        Private basicField As ProjectTaskSearchBasic
        
        Private jobJoinField As JobSearchBasic
        
        ''' <summary>
        ''' Criteria on a task's predecessor tasks. Swapping predecessorJoin and successorJoin would
        ''' reverse the direction of the dependency being searched, with no type error to flag it.
        ''' </summary>
        Private predecessorJoinField As ProjectTaskSearchBasic
        
        Private projectTaskAssignmentJoinField As ProjectTaskAssignmentSearchBasic
        
        ''' <summary>
        ''' Links project tasks to resource allocations. ResourceAllocationSearch above holds the
        ''' reverse link through its projectTaskJoin property, so related filters can be posed from
        ''' either side.
        ''' </summary>
        Private resourceAllocationJoinField As ResourceAllocationSearchBasic
        
        Private successorJoinField As ProjectTaskSearchBasic
        
        ''' <summary>
        ''' Time entry criteria are typed TimeBillSearchBasic. The element name timeJoin comes from
        ''' the property, not from the type.
        ''' </summary>
        Private timeJoinField As TimeBillSearchBasic
        
        Private transactionJoinField As TransactionSearchBasic
        
        ''' <summary>
        ''' userJoinField is typed EmployeeSearchBasic, the same type ResourceAllocationSearch uses
        ''' for both its userJoin and employeeJoin.
        ''' </summary>
        Private userJoinField As EmployeeSearchBasic
        
        Private userNotesJoinField As NoteSearchBasic
        
        ''' <summary>
        ''' Custom join list. It serializes as repeated customSearchJoin siblings, in the same way
        ''' as the ResourceAllocationSearch list.
        ''' </summary>
        Private customSearchJoinField() As CustomSearchJoin
        
        Public Property basic() As ProjectTaskSearchBasic
            Get
                Return Me.basicField
            End Get
            Set
                Me.basicField = value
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
        
        Public Property predecessorJoin() As ProjectTaskSearchBasic
            Get
                Return Me.predecessorJoinField
            End Get
            Set
                Me.predecessorJoinField = value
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
        
        Public Property successorJoin() As ProjectTaskSearchBasic
            Get
                Return Me.successorJoinField
            End Get
            Set
                Me.successorJoinField = value
            End Set
        End Property
        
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
        ''' Keeping the element name fixed as customSearchJoin makes this list's XML identical to
        ''' the other plain search classes in this file, whatever the property is called.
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
    ''' Advanced phone call search. Its columns use PhoneCallSearchRow, which is defined in this
    ''' file and derives from SearchRow rather than SearchRecord.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:scheduling_2018_2.activities.webservices.netsuite.com")>  _
    Public Class PhoneCallSearchAdvanced
        Inherits SearchRecord
        
        ''' <summary>
        ''' Phone call criteria. Every join of PhoneCallSearch can be filtered here.
        ''' </summary>
        Private criteriaField As PhoneCallSearch
        
        ''' <summary>
        ''' Result columns. Each join that is set on this row object names a related record whose
        ''' columns are requested, and joins left Nothing are omitted.
        ''' </summary>
        Private columnsField As PhoneCallSearchRow
        
        Private savedSearchIdField As String
        
        Private savedSearchScriptIdField As String
        
        Public Property criteria() As PhoneCallSearch
            Get
                Return Me.criteriaField
            End Get
            Set
                Me.criteriaField = value
            End Set
        End Property
        
        Public Property columns() As PhoneCallSearchRow
            Get
                Return Me.columnsField
            End Get
            Set
                Me.columnsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Sent as an attribute on the advanced search element, and omitted when Nothing.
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
        ''' Second saved-search attribute. It is independent of savedSearchId, and the class does
        ''' not coordinate the two.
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
    ''' Criteria for phone call records. It has eleven relation joins, each paired by name with a
    ''' row join in PhoneCallSearchRow, plus custom joins.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:scheduling_2018_2.activities.webservices.netsuite.com")>  _
    Public Class PhoneCallSearch
        Inherits SearchRecord
        
        ''' <summary>
        ''' Own-field filters for the phone call. Leaving this Nothing while setting joins sends
        ''' only the related-record criteria.
        ''' </summary>
        Private basicField As PhoneCallSearchBasic
        
        Private caseJoinField As SupportCaseSearchBasic
        
        ''' <summary>
        ''' Customer criteria sit under the name companyCustomerJoin, so the XML element is
        ''' companyCustomerJoin, not customerJoin as in ResourceAllocationSearch.
        ''' </summary>
        Private companyCustomerJoinField As CustomerSearchBasic
        
        Private contactJoinField As ContactSearchBasic
        
        ''' <summary>
        ''' employeeJoinField and userJoinField are both EmployeeSearchBasic here too. Only the
        ''' chosen property distinguishes the two relations.
        ''' </summary>
        Private employeeJoinField As EmployeeSearchBasic
        
        Private fileJoinField As FileSearchBasic
        
        Private opportunityJoinField As OpportunitySearchBasic
        
        Private originatingLeadJoinField As OriginatingLeadSearchBasic
        
        ''' <summary>
        ''' Participant criteria use the general EntitySearchBasic, so any entity-level filter fits
        ''' here regardless of the participant's concrete record type.
        ''' </summary>
        Private participantJoinField As EntitySearchBasic
        
        Private transactionJoinField As TransactionSearchBasic
        
        Private userJoinField As EmployeeSearchBasic
        
        Private userNotesJoinField As NoteSearchBasic
        
        Private customSearchJoinField() As CustomSearchJoin
        
        Public Property basic() As PhoneCallSearchBasic
            Get
                Return Me.basicField
            End Get
            Set
                Me.basicField = value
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
        
        Public Property companyCustomerJoin() As CustomerSearchBasic
            Get
                Return Me.companyCustomerJoinField
            End Get
            Set
                Me.companyCustomerJoinField = value
            End Set
        End Property
        
        Public Property contactJoin() As ContactSearchBasic
            Get
                Return Me.contactJoinField
            End Get
            Set
                Me.contactJoinField = value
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
        
        Public Property fileJoin() As FileSearchBasic
            Get
                Return Me.fileJoinField
            End Get
            Set
                Me.fileJoinField = value
            End Set
        End Property
        
        Public Property opportunityJoin() As OpportunitySearchBasic
            Get
                Return Me.opportunityJoinField
            End Get
            Set
                Me.opportunityJoinField = value
            End Set
        End Property
        
        Public Property originatingLeadJoin() As OriginatingLeadSearchBasic
            Get
                Return Me.originatingLeadJoinField
            End Get
            Set
                Me.originatingLeadJoinField = value
            End Set
        End Property
        
        Public Property participantJoin() As EntitySearchBasic
            Get
                Return Me.participantJoinField
            End Get
            Set
                Me.participantJoinField = value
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
        ''' Repeated customSearchJoin siblings. Nothing or an empty array writes none.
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
    ''' Result-column counterpart of PhoneCallSearch, deriving from SearchRow. Each join mirrors a
    ''' PhoneCallSearch join by name, but is typed with the corresponding row-basic class. The two
    ''' classes share no code, so a join added to one does not appear in the other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:scheduling_2018_2.activities.webservices.netsuite.com")>  _
    Public Class PhoneCallSearchRow
        Inherits SearchRow
        
        ''' <summary>
        ''' Selects the phone call's own columns. A Nothing value writes no basic element, so the
        ''' row object then requests only joined columns.
        ''' </summary>
        Private basicField As PhoneCallSearchRowBasic
        
        Private caseJoinField As SupportCaseSearchRowBasic
        
        ''' <summary>
        ''' Uses the row type CustomerSearchRowBasic under the same element name,
        ''' companyCustomerJoin, that the criteria class uses. The names line up between criteria
        ''' and columns even though the types differ.
        ''' </summary>
        Private companyCustomerJoinField As CustomerSearchRowBasic
        
        Private contactJoinField As ContactSearchRowBasic
        
        Private employeeJoinField As EmployeeSearchRowBasic
        
        Private fileJoinField As FileSearchRowBasic
        
        Private opportunityJoinField As OpportunitySearchRowBasic
        
        Private originatingLeadJoinField As OriginatingLeadSearchRowBasic
        
        ''' <summary>
        ''' Participant columns use EntitySearchRowBasic, which matches the entity-level type of
        ''' participantJoin in PhoneCallSearch.
        ''' </summary>
        Private participantJoinField As EntitySearchRowBasic
        
        Private transactionJoinField As TransactionSearchRowBasic
        
        Private userJoinField As EmployeeSearchRowBasic
        
        Private userNotesJoinField As NoteSearchRowBasic
        
        ''' <summary>
        ''' Typed CustomSearchRowBasic rather than CustomSearchJoin, yet it is serialized under the
        ''' same customSearchJoin element name. The enclosing class, not the element name, decides
        ''' which type the serializer reads into.
        ''' </summary>
        Private customSearchJoinField() As CustomSearchRowBasic
        
        Public Property basic() As PhoneCallSearchRowBasic
            Get
                Return Me.basicField
            End Get
            Set
                Me.basicField = value
            End Set
        End Property
        
        Public Property caseJoin() As SupportCaseSearchRowBasic
            Get
                Return Me.caseJoinField
            End Get
            Set
                Me.caseJoinField = value
            End Set
        End Property
        
        Public Property companyCustomerJoin() As CustomerSearchRowBasic
            Get
                Return Me.companyCustomerJoinField
            End Get
            Set
                Me.companyCustomerJoinField = value
            End Set
        End Property
        
        Public Property contactJoin() As ContactSearchRowBasic
            Get
                Return Me.contactJoinField
            End Get
            Set
                Me.contactJoinField = value
            End Set
        End Property
        
        Public Property employeeJoin() As EmployeeSearchRowBasic
            Get
                Return Me.employeeJoinField
            End Get
            Set
                Me.employeeJoinField = value
            End Set
        End Property
        
        Public Property fileJoin() As FileSearchRowBasic
            Get
                Return Me.fileJoinField
            End Get
            Set
                Me.fileJoinField = value
            End Set
        End Property
        
        Public Property opportunityJoin() As OpportunitySearchRowBasic
            Get
                Return Me.opportunityJoinField
            End Get
            Set
                Me.opportunityJoinField = value
            End Set
        End Property
        
        Public Property originatingLeadJoin() As OriginatingLeadSearchRowBasic
            Get
                Return Me.originatingLeadJoinField
            End Get
            Set
                Me.originatingLeadJoinField = value
            End Set
        End Property
        
        Public Property participantJoin() As EntitySearchRowBasic
            Get
                Return Me.participantJoinField
            End Get
            Set
                Me.participantJoinField = value
            End Set
        End Property
        
        Public Property transactionJoin() As TransactionSearchRowBasic
            Get
                Return Me.transactionJoinField
            End Get
            Set
                Me.transactionJoinField = value
            End Set
        End Property
        
        Public Property userJoin() As EmployeeSearchRowBasic
            Get
                Return Me.userJoinField
            End Get
            Set
                Me.userJoinField = value
            End Set
        End Property
        
        Public Property userNotesJoin() As NoteSearchRowBasic
            Get
                Return Me.userNotesJoinField
            End Get
            Set
                Me.userNotesJoinField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Flat repeated elements, written the same way as the criteria-side list but holding
        ''' row-basic items.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("customSearchJoin")>  _
        Public Property customSearchJoin() As CustomSearchRowBasic()
            Get
                Return Me.customSearchJoinField
            End Get
            Set
                ' Keeps the caller's array reference, so later edits to its items are reflected
                ' when the object is serialized.
                Me.customSearchJoinField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Advanced task search, combining TaskSearch criteria, TaskSearchRow columns and the two
    ''' saved-search attributes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:scheduling_2018_2.activities.webservices.netsuite.com")>  _
    Public Class TaskSearchAdvanced
        Inherits SearchRecord
        
        ''' <summary>
        ''' Task criteria of type TaskSearch, the class defined next in this file.
        ''' </summary>
        Private criteriaField As TaskSearch
        
        Private columnsField As TaskSearchRow
        
        Private savedSearchIdField As String
        
        Private savedSearchScriptIdField As String
        
        Public Property criteria() As TaskSearch
            Get
                Return Me.criteriaField
            End Get
            Set
                Me.criteriaField = value
            End Set
        End Property
        
        Public Property columns() As TaskSearchRow
            Get
                Return Me.columnsField
            End Get
            Set
                Me.columnsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Serialized as an attribute rather than a child element, and omitted when Nothing.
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
    ''' Criteria for task records. It has the most joins of any class here: thirteen relation joins
    ''' plus custom joins.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:scheduling_2018_2.activities.webservices.netsuite.com")>  _
    Public Class TaskSearch
        Inherits SearchRecord
        
        ''' <summary>
        ''' Own-field task filters. They are optional like every member, so an instance with nothing
        ''' set serializes as an element with no children.
        ''' </summary>
        Private basicField As TaskSearchBasic
        
        ''' <summary>
        ''' assignedJoinField, employeeJoinField and userJoinField all share EmployeeSearchBasic. A
        ''' single criteria object placed in the wrong one of the three silently targets a different
        ''' relation.
        ''' </summary>
        Private assignedJoinField As EmployeeSearchBasic
        
        Private caseJoinField As SupportCaseSearchBasic
        
        ''' <summary>
        ''' Customer criteria again appear as companyCustomerJoin, matching PhoneCallSearch rather
        ''' than ResourceAllocationSearch.
        ''' </summary>
        Private companyCustomerJoinField As CustomerSearchBasic
        
        Private contactJoinField As ContactSearchBasic
        
        Private employeeJoinField As EmployeeSearchBasic
        
        Private fileJoinField As FileSearchBasic
        
        ''' <summary>
        ''' jobJoinField uses JobSearchBasic, the same type as the jobJoin properties of
        ''' ResourceAllocationSearch and ProjectTaskSearch.
        ''' </summary>
        Private jobJoinField As JobSearchBasic
        
        Private opportunityJoinField As OpportunitySearchBasic
        
        Private originatingLeadJoinField As OriginatingLeadSearchBasic
        
        ''' <summary>
        ''' Time entry criteria use TimeBillSearchBasic under the element name timeJoin, as in
        ''' ProjectTaskSearch.
        ''' </summary>
        Private timeJoinField As TimeBillSearchBasic
        
        Private transactionJoinField As TransactionSearchBasic
        
        Private userJoinField As EmployeeSearchBasic
        
        Private userNotesJoinField As NoteSearchBasic
        
        ''' <summary>
        ''' Task custom joins. The array is Nothing until the caller assigns one.
        ''' </summary>
        Private customSearchJoinField() As CustomSearchJoin
        
        Public Property basic() As TaskSearchBasic
            Get
                Return Me.basicField
            End Get
            Set
                Me.basicField = value
            End Set
        End Property
        
        Public Property assignedJoin() As EmployeeSearchBasic
            Get
                Return Me.assignedJoinField
            End Get
            Set
                Me.assignedJoinField = value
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
        
        Public Property companyCustomerJoin() As CustomerSearchBasic
            Get
                Return Me.companyCustomerJoinField
            End Get
            Set
                Me.companyCustomerJoinField = value
            End Set
        End Property
        
        Public Property contactJoin() As ContactSearchBasic
            Get
                Return Me.contactJoinField
            End Get
            Set
                Me.contactJoinField = value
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
        
        Public Property fileJoin() As FileSearchBasic
            Get
                Return Me.fileJoinField
            End Get
            Set
                Me.fileJoinField = value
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
        
        Public Property opportunityJoin() As OpportunitySearchBasic
            Get
                Return Me.opportunityJoinField
            End Get
            Set
                Me.opportunityJoinField = value
            End Set
        End Property
        
        Public Property originatingLeadJoin() As OriginatingLeadSearchBasic
            Get
                Return Me.originatingLeadJoinField
            End Get
            Set
                Me.originatingLeadJoinField = value
            End Set
        End Property
        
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
        ''' Each array item becomes its own customSearchJoin element, in array order.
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
    ''' Advanced calendar event search, following the same criteria, columns and attribute pattern
    ''' as the other advanced classes in this file.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:scheduling_2018_2.activities.webservices.netsuite.com")>  _
    Public Class CalendarEventSearchAdvanced
        Inherits SearchRecord
        
        ''' <summary>
        ''' Calendar event criteria of type CalendarEventSearch. They are serialized only when set.
        ''' </summary>
        Private criteriaField As CalendarEventSearch
        
        ''' <summary>
        ''' Columns object of type CalendarEventSearchRow. It follows the same null-omission rule as
        ''' every other member.
        ''' </summary>
        Private columnsField As CalendarEventSearchRow
        
        Private savedSearchIdField As String
        
        Private savedSearchScriptIdField As String
        
        Public Property criteria() As CalendarEventSearch
            Get
                Return Me.criteriaField
            End Get
            Set
                Me.criteriaField = value
            End Set
        End Property
        
        Public Property columns() As CalendarEventSearchRow
            Get
                Return Me.columnsField
            End Get
            Set
                Me.columnsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XML attribute on the calendar event advanced search element, left out of the output when
        ''' Nothing.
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
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property savedSearchScriptId() As String
            Get
                Return Me.savedSearchScriptIdField
            End Get
            Set
                ' Stores the value unchanged; like every setter here, it does no validation,
                ' trimming or coordination with savedSearchId.
                Me.savedSearchScriptIdField = value
            End Set
        End Property
    End Class
    
End Namespace
