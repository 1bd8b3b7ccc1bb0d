' Defines the XML request shapes for NetSuite SOAP searches over custom records, issues, topics,
' solutions, support cases, budgets, paychecks, payroll items and time sheets. None of these types
' runs logic: every property only reads or writes its own private backing field, and an
' XmlSerializer turns the objects into elements and attributes. The types nest in three layers. A
' ...SearchAdvanced object carries a criteria object, a columns object and two saved-search
' attributes. A criteria ...Search object carries one basic filter set plus optional join filter
' sets, which are typed as other records' ...SearchBasic classes. A ...SearchBasic object carries
' one condition object per searchable field. No state is shared between instances and no call
' order is needed; a property left as Nothing is left out of the serialized request.
Namespace com.netsuite.webservices
    ''' <summary>
    ''' Holds the filter conditions for one custom record search, tagged with the common platform
    ''' namespace. Each property keeps one condition object, and the serializer writes only the
    ''' properties that are not Nothing. A caller matching on name alone sets just name and leaves
    ''' the other fourteen properties empty. DebuggerStepThrough on the class makes the debugger
    ''' step over all of these accessors.
    ''' </summary>
    <System.Serializable(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:common_2018_2.platform.webservices.netsuite.com")>
    Public Class CustomRecordSearchBasic
        Inherits SearchRecordBasic

        ''' <summary>
        ''' This is the only member here that is a plain RecordRef rather than a Search...Field
        ''' condition, so it carries a record reference instead of a comparison; nothing in this
        ''' class requires it to be set.
        ''' </summary>
        Private recTypeField As RecordRef

        ''' <summary>
        ''' Boolean condition; like every field below it, it stays Nothing until assigned, and
        ''' Nothing keeps its element out of the request.
        ''' </summary>
        Private availableOfflineField As SearchBooleanField

        Private createdField As SearchDateField

        ''' <summary>
        ''' External IDs can be filtered two ways, through this multi-select condition or through
        ''' the string condition below. The class does not link them, so setting both sends two
        ''' separate conditions.
        ''' </summary>
        Private externalIdField As SearchMultiSelectField

        Private externalIdStringField As SearchStringField

        ''' <summary>
        ''' Three ID-related filters follow: id and internalIdNumber take long conditions and
        ''' internalId takes a multi-select. Each is stored independently, with no check that the
        ''' three agree.
        ''' </summary>
        Private idField As SearchLongField

        Private internalIdField As SearchMultiSelectField

        Private internalIdNumberField As SearchLongField

        Private isInactiveField As SearchBooleanField

        ''' <summary>
        ''' created and lastModified share the SearchDateField type but use distinct fields, so one
        ''' filter object assigned to both is written twice under two element names.
        ''' </summary>
        Private lastModifiedField As SearchDateField

        ''' <summary>
        ''' lastModifiedBy, owner and parent are multi-select conditions, each in its own field, so
        ''' clearing one never affects the others.
        ''' </summary>
        Private lastModifiedByField As SearchMultiSelectField

        Private nameField As SearchStringField

        Private ownerField As SearchMultiSelectField

        Private parentField As SearchMultiSelectField

        ''' <summary>
        ''' Array of custom-field conditions. Nothing drops the list from the request entirely,
        ''' while an empty array still yields an empty customFieldList wrapper element.
        ''' </summary>
        Private customFieldListField() As SearchCustomField

        ''' <summary>
        ''' The getter returns the stored reference itself and the setter keeps whatever it is
        ''' given, with no copy or validation. Changing the RecordRef after assignment therefore
        ''' changes what this search sends.
        ''' </summary>
        Public Property recType As RecordRef
            Get
                Return Me.recTypeField
            End Get

            Set(ByVal value As RecordRef)
                Me.recTypeField = value
            End Set
        End Property

        Public Property availableOffline As SearchBooleanField
            Get
                Return Me.availableOfflineField
            End Get

            Set(ByVal value As SearchBooleanField)
                Me.availableOfflineField = value
            End Set
        End Property

        Public Property created As SearchDateField
            Get
                Return Me.createdField
            End Get

            Set(ByVal value As SearchDateField)
                Me.createdField = value
            End Set
        End Property

        Public Property externalId As SearchMultiSelectField
            Get
                Return Me.externalIdField
            End Get

            Set(ByVal value As SearchMultiSelectField)
                Me.externalIdField = value
            End Set
        End Property

        Public Property externalIdString As SearchStringField
            Get
                Return Me.externalIdStringField
            End Get

            Set(ByVal value As SearchStringField)
                Me.externalIdStringField = value
            End Set
        End Property

        Public Property id As SearchLongField
            Get
                Return Me.idField
            End Get

            Set(ByVal value As SearchLongField)
                Me.idField = value
            End Set
        End Property

        Public Property internalId As SearchMultiSelectField
            Get
                Return Me.internalIdField
            End Get

            Set(ByVal value As SearchMultiSelectField)
                Me.internalIdField = value
            End Set
        End Property

        Public Property internalIdNumber As SearchLongField
            Get
                Return Me.internalIdNumberField
            End Get

            Set(ByVal value As SearchLongField)
                Me.internalIdNumberField = value
            End Set
        End Property

        ''' <summary>
        ''' Leaving isInactive as Nothing applies no filter on that flag, which is not the same as
        ''' assigning a condition that asks for false.
        ''' </summary>
        Public Property isInactive As SearchBooleanField
            Get
                Return Me.isInactiveField
            End Get

            Set(ByVal value As SearchBooleanField)
                Me.isInactiveField = value
            End Set
        End Property

        Public Property lastModified As SearchDateField
            Get
                Return Me.lastModifiedField
            End Get

            Set(ByVal value As SearchDateField)
                Me.lastModifiedField = value
            End Set
        End Property

        Public Property lastModifiedBy As SearchMultiSelectField
            Get
                Return Me.lastModifiedByField
            End Get

            Set(ByVal value As SearchMultiSelectField)
                Me.lastModifiedByField = value
            End Set
        End Property

        ''' <summary>
        ''' name takes a string condition, the same type as externalIdString, but the two remain
        ''' separate filters under separate element names.
        ''' </summary>
        Public Property name As SearchStringField
            Get
                Return Me.nameField
            End Get

            Set(ByVal value As SearchStringField)
                Me.nameField = value
            End Set
        End Property

        Public Property owner As SearchMultiSelectField
            Get
                Return Me.ownerField
            End Get

            Set(ByVal value As SearchMultiSelectField)
                Me.ownerField = value
            End Set
        End Property

        Public Property parent As SearchMultiSelectField
            Get
                Return Me.parentField
            End Get

            Set(ByVal value As SearchMultiSelectField)
                Me.parentField = value
            End Set
        End Property

        ''' <summary>
        ''' The array is written as a customFieldList wrapper whose entries each appear as a
        ''' customField element in the core namespace, not in this class's common namespace.
        ''' IsNullable False skips a Nothing entry instead of writing a nil element. For example, an
        ''' array of three entries with the middle one Nothing yields two customField elements.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("customField", Namespace:="urn:core_2018_2.platform.webservices.netsuite.com", IsNullable:=False)>
        Public Property customFieldList As SearchCustomField()
            Get
                ' Returns the same array instance that was stored, so a caller that edits its
                ' elements after reading also edits this search.
                Return Me.customFieldListField
            End Get

            Set(ByVal value As SearchCustomField())
                Me.customFieldListField = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' Top-level request for an issue search in the support lists namespace. It pairs a criteria
    ''' object holding filter conditions with a columns object of type IssueSearchRow; the two are
    ''' independent references and either may be Nothing.
    ''' </summary>
    <System.Serializable(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:support_2018_2.lists.webservices.netsuite.com")>
    Public Class IssueSearchAdvanced
        Inherits SearchRecord

        ''' <summary>
        ''' criteria and columns are the only element members; the two saved-search strings below
        ''' are written as attributes on the same element.
        ''' </summary>
        Private criteriaField As IssueSearch

        Private columnsField As IssueSearchRow

        ''' <summary>
        ''' Saved-search identifiers are kept as plain strings with no format check, and whatever
        ''' text is assigned is written out unchanged.
        ''' </summary>
        Private savedSearchIdField As String

        Private savedSearchScriptIdField As String

        Public Property criteria As IssueSearch
            Get
                Return Me.criteriaField
            End Get

            Set(ByVal value As IssueSearch)
                Me.criteriaField = value
            End Set
        End Property

        Public Property columns As IssueSearchRow
            Get
                Return Me.columnsField
            End Get

            Set(ByVal value As IssueSearchRow)
                Me.columnsField = value
            End Set
        End Property

        ''' <summary>
        ''' XmlAttribute moves this value onto the enclosing element as an attribute instead of a
        ''' child element; a Nothing value leaves the attribute out.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property savedSearchId As String
            Get
                Return Me.savedSearchIdField
            End Get

            Set(ByVal value As String)
                Me.savedSearchIdField = value
            End Set
        End Property

        ''' <summary>
        ''' Both saved-search attributes can be set at once; this class does not choose between them
        ''' or clear one when the other is assigned.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property savedSearchScriptId As String
            Get
                Return Me.savedSearchScriptIdField
            End Get

            Set(ByVal value As String)
                Me.savedSearchScriptIdField = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' Criteria for an issue search. basic holds filters on the issue itself, each ...Join property
    ''' holds filters on a related record type, and customSearchJoin carries any number of custom
    ''' joins. Every join is optional, so an issue search filtered only by basic fields sends just
    ''' the basic element.
    ''' </summary>
    <System.Serializable(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:support_2018_2.lists.webservices.netsuite.com")>
    Public Class IssueSearch
        Inherits SearchRecord

        Private basicField As IssueSearchBasic

        Private caseJoinField As SupportCaseSearchBasic

        ''' <summary>
        ''' employeeJoin and userJoin share the EmployeeSearchBasic type but are separate elements;
        ''' assigning one EmployeeSearchBasic object to both writes its conditions twice, once under
        ''' each name.
        ''' </summary>
        Private employeeJoinField As EmployeeSearchBasic

        Private fileJoinField As FileSearchBasic

        Private productTeamJoinField As EntityGroupSearchBasic

        Private userJoinField As EmployeeSearchBasic

        Private userNotesJoinField As NoteSearchBasic

        ''' <summary>
        ''' Unlike the typed joins above, the number of custom joins is not fixed by the class; it
        ''' is whatever length the assigned array has.
        ''' </summary>
        Private customSearchJoinField() As CustomSearchJoin

        Public Property basic As IssueSearchBasic
            Get
                Return Me.basicField
            End Get

            Set(ByVal value As IssueSearchBasic)
                Me.basicField = value
            End Set
        End Property

        Public Property caseJoin As SupportCaseSearchBasic
            Get
                Return Me.caseJoinField
            End Get

            Set(ByVal value As SupportCaseSearchBasic)
                Me.caseJoinField = value
            End Set
        End Property

        Public Property employeeJoin As EmployeeSearchBasic
            Get
                Return Me.employeeJoinField
            End Get

            Set(ByVal value As EmployeeSearchBasic)
                Me.employeeJoinField = value
            End Set
        End Property

        Public Property fileJoin As FileSearchBasic
            Get
                Return Me.fileJoinField
            End Get

            Set(ByVal value As FileSearchBasic)
                Me.fileJoinField = value
            End Set
        End Property

        Public Property productTeamJoin As EntityGroupSearchBasic
            Get
                Return Me.productTeamJoinField
            End Get

            Set(ByVal value As EntityGroupSearchBasic)
                Me.productTeamJoinField = value
            End Set
        End Property

        Public Property userJoin As EmployeeSearchBasic
            Get
                Return Me.userJoinField
            End Get

            Set(ByVal value As EmployeeSearchBasic)
                Me.userJoinField = value
            End Set
        End Property

        Public Property userNotesJoin As NoteSearchBasic
            Get
                Return Me.userNotesJoinField
            End Get

            Set(ByVal value As NoteSearchBasic)
                Me.userNotesJoinField = value
            End Set
        End Property

        ''' <summary>
        ''' XmlElement on an array flattens it: each entry is written as its own customSearchJoin
        ''' element directly inside the criteria element, with no wrapper. An array of two joins
        ''' gives two sibling customSearchJoin elements, and Nothing or an empty array gives none.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("customSearchJoin")>
        Public Property customSearchJoin As CustomSearchJoin()
            Get
                Return Me.customSearchJoinField
            End Get

            Set(ByVal value As CustomSearchJoin())
                Me.customSearchJoinField = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' Same layout as IssueSearchAdvanced, with criteria typed as TopicSearch and columns as
    ''' TopicSearchRow, in the support lists namespace.
    ''' </summary>
    <System.Serializable(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:support_2018_2.lists.webservices.netsuite.com")>
    Public Class TopicSearchAdvanced
        Inherits SearchRecord

        Private criteriaField As TopicSearch

        Private columnsField As TopicSearchRow

        Private savedSearchIdField As String

        Private savedSearchScriptIdField As String

        Public Property criteria As TopicSearch
            Get
                Return Me.criteriaField
            End Get

            Set(ByVal value As TopicSearch)
                Me.criteriaField = value
            End Set
        End Property

        Public Property columns As TopicSearchRow
            Get
                Return Me.columnsField
            End Get

            Set(ByVal value As TopicSearchRow)
                Me.columnsField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property savedSearchId As String
            Get
                Return Me.savedSearchIdField
            End Get

            Set(ByVal value As String)
                Me.savedSearchIdField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property savedSearchScriptId As String
            Get
                Return Me.savedSearchScriptIdField
            End Get

            Set(ByVal value As String)
                Me.savedSearchScriptIdField = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' Criteria for a topic search, narrower than IssueSearch: it has basic plus a solution join
    ''' and a user join, and no customSearchJoin array, so custom joins cannot be expressed through
    ''' this type.
    ''' </summary>
    <System.Serializable(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:support_2018_2.lists.webservices.netsuite.com")>
    Public Class TopicSearch
        Inherits SearchRecord

        ''' <summary>
        ''' basic is a TopicSearchBasic, the filter class defined just below; SolutionSearch later
        ''' reuses that same type for its topicJoin.
        ''' </summary>
        Private basicField As TopicSearchBasic

        Private solutionJoinField As SolutionSearchBasic

        Private userJoinField As EmployeeSearchBasic

        Public Property basic As TopicSearchBasic
            Get
                Return Me.basicField
            End Get

            Set(ByVal value As TopicSearchBasic)
                Me.basicField = value
            End Set
        End Property

        Public Property solutionJoin As SolutionSearchBasic
            Get
                Return Me.solutionJoinField
            End Get

            Set(ByVal value As SolutionSearchBasic)
                Me.solutionJoinField = value
            End Set
        End Property

        Public Property userJoin As EmployeeSearchBasic
            Get
                Return Me.userJoinField
            End Get

            Set(ByVal value As EmployeeSearchBasic)
                Me.userJoinField = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' Filter conditions for topics, tagged with the common platform namespace like every
    ''' ...SearchBasic class here. It has seven condition properties and, unlike
    ''' CustomRecordSearchBasic, no customFieldList, so custom-field filters on topics cannot be
    ''' attached through it.
    ''' </summary>
    <System.Serializable(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:common_2018_2.platform.webservices.netsuite.com")>
    Public Class TopicSearchBasic
        Inherits SearchRecordBasic

        ''' <summary>
        ''' description and name are both string conditions; each is serialized under its own
        ''' element name, and the two are not combined.
        ''' </summary>
        Private descriptionField As SearchStringField

        Private externalIdField As SearchMultiSelectField

        Private externalIdStringField As SearchStringField

        ''' <summary>
        ''' internalId (multi-select) and internalIdNumber (long) are independent conditions,
        ''' matching the pattern in the other basic filter classes.
        ''' </summary>
        Private internalIdField As SearchMultiSelectField

        Private internalIdNumberField As SearchLongField

        Private isInactiveField As SearchBooleanField

        Private nameField As SearchStringField

        Public Property description As SearchStringField
            Get
                Return Me.descriptionField
            End Get

            Set(ByVal value As SearchStringField)
                Me.descriptionField = value
            End Set
        End Property

        Public Property externalId As SearchMultiSelectField
            Get
                Return Me.externalIdField
            End Get

            Set(ByVal value As SearchMultiSelectField)
                Me.externalIdField = value
            End Set
        End Property

        Public Property externalIdString As SearchStringField
            Get
                Return Me.externalIdStringField
            End Get

            Set(ByVal value As SearchStringField)
                Me.externalIdStringField = value
            End Set
        End Property

        Public Property internalId As SearchMultiSelectField
            Get
                Return Me.internalIdField
            End Get

            Set(ByVal value As SearchMultiSelectField)
                Me.internalIdField = value
            End Set
        End Property

        Public Property internalIdNumber As SearchLongField
            Get
                Return Me.internalIdNumberField
            End Get

            Set(ByVal value As SearchLongField)
                Me.internalIdNumberField = value
            End Set
        End Property

        Public Property isInactive As SearchBooleanField
            Get
                Return Me.isInactiveField
            End Get

            Set(ByVal value As SearchBooleanField)
                Me.isInactiveField = value
            End Set
        End Property

        Public Property name As SearchStringField
            Get
                Return Me.nameField
            End Get

            Set(ByVal value As SearchStringField)
                Me.nameField = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' Advanced solution search with criteria of type SolutionSearch, columns of type
    ''' SolutionSearchRow and the two saved-search attributes.
    ''' </summary>
    <System.Serializable(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:support_2018_2.lists.webservices.netsuite.com")>
    Public Class SolutionSearchAdvanced
        Inherits SearchRecord

        Private criteriaField As SolutionSearch

        Private columnsField As SolutionSearchRow

        Private savedSearchIdField As String

        Private savedSearchScriptIdField As String

        Public Property criteria As SolutionSearch
            Get
                Return Me.criteriaField
            End Get

            Set(ByVal value As SolutionSearch)
                Me.criteriaField = value
            End Set
        End Property

        Public Property columns As SolutionSearchRow
            Get
                Return Me.columnsField
            End Get

            Set(ByVal value As SolutionSearchRow)
                Me.columnsField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property savedSearchId As String
            Get
                Return Me.savedSearchIdField
            End Get

            Set(ByVal value As String)
                Me.savedSearchIdField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property savedSearchScriptId As String
            Get
                Return Me.savedSearchScriptIdField
            End Get

            Set(ByVal value As String)
                Me.savedSearchScriptIdField = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' Criteria for a solution search, with five typed joins plus custom joins. relatedSolutionJoin
    ''' has the same SolutionSearchBasic type as basic but serializes under a different element
    ''' name, so the conditions in each land in different places in the request.
    ''' </summary>
    <System.Serializable(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:support_2018_2.lists.webservices.netsuite.com")>
    Public Class SolutionSearch
        Inherits SearchRecord

        Private basicField As SolutionSearchBasic

        Private caseJoinField As SupportCaseSearchBasic

        Private relatedSolutionJoinField As SolutionSearchBasic

        ''' <summary>
        ''' topicJoin reuses TopicSearchBasic, so any condition property on that class, such as
        ''' description, can be set on this join.
        ''' </summary>
        Private topicJoinField As TopicSearchBasic

        Private userJoinField As EmployeeSearchBasic

        Private userNotesJoinField As NoteSearchBasic

        Private customSearchJoinField() As CustomSearchJoin

        Public Property basic As SolutionSearchBasic
            Get
                Return Me.basicField
            End Get

            Set(ByVal value As SolutionSearchBasic)
                Me.basicField = value
            End Set
        End Property

        Public Property caseJoin As SupportCaseSearchBasic
            Get
                Return Me.caseJoinField
            End Get

            Set(ByVal value As SupportCaseSearchBasic)
                Me.caseJoinField = value
            End Set
        End Property

        ''' <summary>
        ''' Assigning one SolutionSearchBasic object to both basic and relatedSolutionJoin sends
        ''' identical conditions twice, because both setters just keep the reference.
        ''' </summary>
        Public Property relatedSolutionJoin As SolutionSearchBasic
            Get
                Return Me.relatedSolutionJoinField
            End Get

            Set(ByVal value As SolutionSearchBasic)
                Me.relatedSolutionJoinField = value
            End Set
        End Property

        Public Property topicJoin As TopicSearchBasic
            Get
                Return Me.topicJoinField
            End Get

            Set(ByVal value As TopicSearchBasic)
                Me.topicJoinField = value
            End Set
        End Property

        Public Property userJoin As EmployeeSearchBasic
            Get
                Return Me.userJoinField
            End Get

            Set(ByVal value As EmployeeSearchBasic)
                Me.userJoinField = value
            End Set
        End Property

        Public Property userNotesJoin As NoteSearchBasic
            Get
                Return Me.userNotesJoinField
            End Get

            Set(ByVal value As NoteSearchBasic)
                Me.userNotesJoinField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute("customSearchJoin")>
        Public Property customSearchJoin As CustomSearchJoin()
            Get
                Return Me.customSearchJoinField
            End Get

            Set(ByVal value As CustomSearchJoin())
                Me.customSearchJoinField = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' Advanced support case search, with the same four-member layout as the other
    ''' ...SearchAdvanced classes in the support lists namespace.
    ''' </summary>
    <System.Serializable(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:support_2018_2.lists.webservices.netsuite.com")>
    Public Class SupportCaseSearchAdvanced
        Inherits SearchRecord

        Private criteriaField As SupportCaseSearch

        Private columnsField As SupportCaseSearchRow

        Private savedSearchIdField As String

        Private savedSearchScriptIdField As String

        Public Property criteria As SupportCaseSearch
            Get
                Return Me.criteriaField
            End Get

            Set(ByVal value As SupportCaseSearch)
                Me.criteriaField = value
            End Set
        End Property

        Public Property columns As SupportCaseSearchRow
            Get
                Return Me.columnsField
            End Get

            Set(ByVal value As SupportCaseSearchRow)
                Me.columnsField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property savedSearchId As String
            Get
                Return Me.savedSearchIdField
            End Get

            Set(ByVal value As String)
                Me.savedSearchIdField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property savedSearchScriptId As String
            Get
                Return Me.savedSearchScriptIdField
            End Get

            Set(ByVal value As String)
                Me.savedSearchScriptIdField = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' Criteria for a support case search, and the widest join set in this file: twelve typed joins
    ''' plus the custom join array. The joins are kept independently, so a case search restricted by
    ''' customer and item sets only customerJoin and itemJoin and leaves the other ten Nothing.
    ''' </summary>
    <System.Serializable(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:support_2018_2.lists.webservices.netsuite.com")>
    Public Class SupportCaseSearch
        Inherits SearchRecord

        Private basicField As SupportCaseSearchBasic

        ''' <summary>
        ''' companyJoin is typed as the general EntitySearchBasic, while customerJoin below uses the
        ''' customer-specific CustomerSearchBasic.
        ''' </summary>
        Private companyJoinField As EntitySearchBasic

        Private contactJoinField As ContactSearchBasic

        Private customerJoinField As CustomerSearchBasic

        Private employeeJoinField As EmployeeSearchBasic

        Private fileJoinField As FileSearchBasic

        ''' <summary>
        ''' issueJoin reuses IssueSearchBasic, the same type used as basic in IssueSearch, so case
        ''' and issue searches share one issue filter class.
        ''' </summary>
        Private issueJoinField As IssueSearchBasic

        Private itemJoinField As ItemSearchBasic

        Private messagesJoinField As MessageSearchBasic

        ''' <summary>
        ''' timeJoin takes TimeBillSearchBasic, which is a different type from the TimeSheetSearch
        ''' criteria used by TimeSheetSearchAdvanced at the end of this file.
        ''' </summary>
        Private timeJoinField As TimeBillSearchBasic

        Private transactionJoinField As TransactionSearchBasic

        Private userJoinField As EmployeeSearchBasic

        Private userNotesJoinField As NoteSearchBasic

        Private customSearchJoinField() As CustomSearchJoin

        Public Property basic As SupportCaseSearchBasic
            Get
                Return Me.basicField
            End Get

            Set(ByVal value As SupportCaseSearchBasic)
                Me.basicField = value
            End Set
        End Property

        Public Property companyJoin As EntitySearchBasic
            Get
                Return Me.companyJoinField
            End Get

            Set(ByVal value As EntitySearchBasic)
                Me.companyJoinField = value
            End Set
        End Property

        Public Property contactJoin As ContactSearchBasic
            Get
                Return Me.contactJoinField
            End Get

            Set(ByVal value As ContactSearchBasic)
                Me.contactJoinField = value
            End Set
        End Property

        Public Property customerJoin As CustomerSearchBasic
            Get
                Return Me.customerJoinField
            End Get

            Set(ByVal value As CustomerSearchBasic)
                Me.customerJoinField = value
            End Set
        End Property

        Public Property employeeJoin As EmployeeSearchBasic
            Get
                Return Me.employeeJoinField
            End Get

            Set(ByVal value As EmployeeSearchBasic)
                Me.employeeJoinField = value
            End Set
        End Property

        Public Property fileJoin As FileSearchBasic
            Get
                Return Me.fileJoinField
            End Get

            Set(ByVal value As FileSearchBasic)
                Me.fileJoinField = value
            End Set
        End Property

        Public Property issueJoin As IssueSearchBasic
            Get
                Return Me.issueJoinField
            End Get

            Set(ByVal value As IssueSearchBasic)
                Me.issueJoinField = value
            End Set
        End Property

        Public Property itemJoin As ItemSearchBasic
            Get
                Return Me.itemJoinField
            End Get

            Set(ByVal value As ItemSearchBasic)
                Me.itemJoinField = value
            End Set
        End Property

        Public Property messagesJoin As MessageSearchBasic
            Get
                Return Me.messagesJoinField
            End Get

            Set(ByVal value As MessageSearchBasic)
                Me.messagesJoinField = value
            End Set
        End Property

        Public Property timeJoin As TimeBillSearchBasic
            Get
                Return Me.timeJoinField
            End Get

            Set(ByVal value As TimeBillSearchBasic)
                Me.timeJoinField = value
            End Set
        End Property

        Public Property transactionJoin As TransactionSearchBasic
            Get
                Return Me.transactionJoinField
            End Get

            Set(ByVal value As TransactionSearchBasic)
                Me.transactionJoinField = value
            End Set
        End Property

        Public Property userJoin As EmployeeSearchBasic
            Get
                Return Me.userJoinField
            End Get

            Set(ByVal value As EmployeeSearchBasic)
                Me.userJoinField = value
            End Set
        End Property

        Public Property userNotesJoin As NoteSearchBasic
            Get
                Return Me.userNotesJoinField
            End Get

            Set(ByVal value As NoteSearchBasic)
                Me.userNotesJoinField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute("customSearchJoin")>
        Public Property customSearchJoin As CustomSearchJoin()
            Get
                Return Me.customSearchJoinField
            End Get

            Set(ByVal value As CustomSearchJoin())
                Me.customSearchJoinField = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' Advanced budget search, placed in the financial transactions namespace rather than the
    ''' support lists namespace used above, with the same criteria, columns and saved-search layout.
    ''' </summary>
    <System.Serializable(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:financial_2018_2.transactions.webservices.netsuite.com")>
    Public Class BudgetSearchAdvanced
        Inherits SearchRecord

        ''' <summary>
        ''' criteria is a BudgetSearch, which in turn holds the BudgetSearchBasic conditions, so a
        ''' budget filter is reached along a path such as criteria.basic.account.
        ''' </summary>
        Private criteriaField As BudgetSearch

        Private columnsField As BudgetSearchRow

        Private savedSearchIdField As String

        Private savedSearchScriptIdField As String

        Public Property criteria As BudgetSearch
            Get
                Return Me.criteriaField
            End Get

            Set(ByVal value As BudgetSearch)
                Me.criteriaField = value
            End Set
        End Property

        Public Property columns As BudgetSearchRow
            Get
                Return Me.columnsField
            End Get

            Set(ByVal value As BudgetSearchRow)
                Me.columnsField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property savedSearchId As String
            Get
                Return Me.savedSearchIdField
            End Get

            Set(ByVal value As String)
                Me.savedSearchIdField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property savedSearchScriptId As String
            Get
                Return Me.savedSearchScriptIdField
            End Get

            Set(ByVal value As String)
                Me.savedSearchScriptIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Budget criteria carry only basic and customSearchJoin; with no typed joins, any filter on a
    ''' related record has to go through a custom join.
    ''' </summary>
    <System.Serializable(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:financial_2018_2.transactions.webservices.netsuite.com")>
    Public Class BudgetSearch
        Inherits SearchRecord

        Private basicField As BudgetSearchBasic

        Private customSearchJoinField() As CustomSearchJoin

        Public Property basic As BudgetSearchBasic
            Get
                Return Me.basicField
            End Get

            Set(ByVal value As BudgetSearchBasic)
                Me.basicField = value
            End Set
        End Property

        ''' <summary>
        ''' The same flattening applies as for the other customSearchJoin arrays: entries become
        ''' sibling customSearchJoin elements with no wrapper.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("customSearchJoin")>
        Public Property customSearchJoin As CustomSearchJoin()
            Get
                Return Me.customSearchJoinField
            End Get

            Set(ByVal value As CustomSearchJoin())
                Me.customSearchJoinField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Budget filter conditions, sixteen properties in the common namespace. Twelve are
    ''' multi-select conditions. amount is the only SearchDoubleField in this file and global is the
    ''' only boolean in this class. customFieldList adds custom-field conditions in the same way as
    ''' in CustomRecordSearchBasic.
    ''' </summary>
    <System.Serializable(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:common_2018_2.platform.webservices.netsuite.com")>
    Public Class BudgetSearchBasic
        Inherits SearchRecordBasic

        Private accountField As SearchMultiSelectField

        Private amountField As SearchDoubleField

        Private categoryField As SearchMultiSelectField

        ''' <summary>
        ''' The backing field keeps an ordinary name; only the property name collides with a keyword
        ''' and needs escaping.
        ''' </summary>
        Private classField As SearchMultiSelectField

        Private currencyField As SearchMultiSelectField

        Private customerField As SearchMultiSelectField

        Private departmentField As SearchMultiSelectField

        Private globalField As SearchBooleanField

        Private internalIdField As SearchMultiSelectField

        Private internalIdNumberField As SearchLongField

        Private itemField As SearchMultiSelectField

        Private locationField As SearchMultiSelectField

        Private subsidiaryField As SearchMultiSelectField

        ''' <summary>
        ''' year and year2 are two separate multi-select conditions of the same type; this class
        ''' sets no relation between them, so each is sent only if assigned.
        ''' </summary>
        Private yearField As SearchMultiSelectField

        Private year2Field As SearchMultiSelectField

        Private customFieldListField() As SearchCustomField

        ''' <summary>
        ''' Each budget property is a plain get and set over its own field, and none reads another
        ''' field. The order in which a caller assigns them has no effect on the request, because
        ''' the element order follows the class declaration.
        ''' </summary>
        Public Property account As SearchMultiSelectField
            Get
                Return Me.accountField
            End Get

            Set(ByVal value As SearchMultiSelectField)
                Me.accountField = value
            End Set
        End Property

        Public Property amount As SearchDoubleField
            Get
                Return Me.amountField
            End Get

            Set(ByVal value As SearchDoubleField)
                Me.amountField = value
            End Set
        End Property

        Public Property category As SearchMultiSelectField
            Get
                Return Me.categoryField
            End Get

            Set(ByVal value As SearchMultiSelectField)
                Me.categoryField = value
            End Set
        End Property

        ''' <summary>
        ''' Square brackets escape the Visual Basic keyword Class; the property's name is still
        ''' class, so the serialized element is named class.
        ''' </summary>
        Public Property [class] As SearchMultiSelectField
            Get
                Return Me.classField
            End Get

            Set(ByVal value As SearchMultiSelectField)
                Me.classField = value
            End Set
        End Property

        Public Property currency As SearchMultiSelectField
            Get
                Return Me.currencyField
            End Get

            Set(ByVal value As SearchMultiSelectField)
                Me.currencyField = value
            End Set
        End Property

        Public Property customer As SearchMultiSelectField
            Get
                Return Me.customerField
            End Get

            Set(ByVal value As SearchMultiSelectField)
                Me.customerField = value
            End Set
        End Property

        Public Property department As SearchMultiSelectField
            Get
                Return Me.departmentField
            End Get

            Set(ByVal value As SearchMultiSelectField)
                Me.departmentField = value
            End Set
        End Property

        ''' <summary>
        ''' Brackets escape the keyword Global in the same way, and the element name stays global.
        ''' </summary>
        Public Property [global] As SearchBooleanField
            Get
                Return Me.globalField
            End Get

            Set(ByVal value As SearchBooleanField)
                Me.globalField = value
            End Set
        End Property

        Public Property internalId As SearchMultiSelectField
            Get
                Return Me.internalIdField
            End Get

            Set(ByVal value As SearchMultiSelectField)
                Me.internalIdField = value
            End Set
        End Property

        Public Property internalIdNumber As SearchLongField
            Get
                Return Me.internalIdNumberField
            End Get

            Set(ByVal value As SearchLongField)
                Me.internalIdNumberField = value
            End Set
        End Property

        Public Property item As SearchMultiSelectField
            Get
                Return Me.itemField
            End Get

            Set(ByVal value As SearchMultiSelectField)
                Me.itemField = value
            End Set
        End Property

        Public Property location As SearchMultiSelectField
            Get
                Return Me.locationField
            End Get

            Set(ByVal value As SearchMultiSelectField)
                Me.locationField = value
            End Set
        End Property

        Public Property subsidiary As SearchMultiSelectField
            Get
                Return Me.subsidiaryField
            End Get

            Set(ByVal value As SearchMultiSelectField)
                Me.subsidiaryField = value
            End Set
        End Property

        Public Property year As SearchMultiSelectField
            Get
                Return Me.yearField
            End Get

            Set(ByVal value As SearchMultiSelectField)
                Me.yearField = value
            End Set
        End Property

        Public Property year2 As SearchMultiSelectField
            Get
                Return Me.year2Field
            End Get

            Set(ByVal value As SearchMultiSelectField)
                Me.year2Field = value
            End Set
        End Property

        ''' <summary>
        ''' Items go into the core namespace as customField elements, and Nothing entries are
        ''' skipped, as in CustomRecordSearchBasic.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("customField", Namespace:="urn:core_2018_2.platform.webservices.netsuite.com", IsNullable:=False)>
        Public Property customFieldList As SearchCustomField()
            Get
                Return Me.customFieldListField
            End Get

            Set(ByVal value As SearchCustomField())
                Me.customFieldListField = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' Advanced paycheck search in the employees transactions namespace; criteria is a
    ''' PaycheckSearch and columns is a PaycheckSearchRow.
    ''' </summary>
    <System.Serializable(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:employees_2018_2.transactions.webservices.netsuite.com")>
    Public Class PaycheckSearchAdvanced
        Inherits SearchRecord

        ''' <summary>
        ''' Filters sit two levels down: criteria.basic.checkDate holds a paycheck date condition,
        ''' and criteria.employeeJoin holds the employee join conditions.
        ''' </summary>
        Private criteriaField As PaycheckSearch

        Private columnsField As PaycheckSearchRow

        Private savedSearchIdField As String

        Private savedSearchScriptIdField As String

        Public Property criteria As PaycheckSearch
            Get
                Return Me.criteriaField
            End Get

            Set(ByVal value As PaycheckSearch)
                Me.criteriaField = value
            End Set
        End Property

        Public Property columns As PaycheckSearchRow
            Get
                Return Me.columnsField
            End Get

            Set(ByVal value As PaycheckSearchRow)
                Me.columnsField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property savedSearchId As String
            Get
                Return Me.savedSearchIdField
            End Get

            Set(ByVal value As String)
                Me.savedSearchIdField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property savedSearchScriptId As String
            Get
                Return Me.savedSearchScriptIdField
            End Get

            Set(ByVal value As String)
                Me.savedSearchScriptIdField = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' Paycheck criteria: basic filters plus an employee join and a payroll item join, with no
    ''' customSearchJoin array. payrollItemJoin uses PayrollItemSearchBasic, defined just below, so
    ''' its account and itemTypeNoHierarchy conditions are available on that join.
    ''' </summary>
    <System.Serializable(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:employees_2018_2.transactions.webservices.netsuite.com")>
    Public Class PaycheckSearch
        Inherits SearchRecord

        Private basicField As PaycheckSearchBasic

        Private employeeJoinField As EmployeeSearchBasic

        Private payrollItemJoinField As PayrollItemSearchBasic

        Public Property basic As PaycheckSearchBasic
            Get
                Return Me.basicField
            End Get

            Set(ByVal value As PaycheckSearchBasic)
                Me.basicField = value
            End Set
        End Property

        Public Property employeeJoin As EmployeeSearchBasic
            Get
                Return Me.employeeJoinField
            End Get

            Set(ByVal value As EmployeeSearchBasic)
                Me.employeeJoinField = value
            End Set
        End Property

        Public Property payrollItemJoin As PayrollItemSearchBasic
            Get
                Return Me.payrollItemJoinField
            End Get

            Set(ByVal value As PayrollItemSearchBasic)
                Me.payrollItemJoinField = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' Paycheck filter conditions: eleven properties and no customFieldList. employee and
    ''' payrollItem here are multi-select conditions on the paycheck itself, separate from the
    ''' employeeJoin and payrollItemJoin objects on PaycheckSearch; a request may set either form or
    ''' both.
    ''' </summary>
    <System.Serializable(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:common_2018_2.platform.webservices.netsuite.com")>
    Public Class PaycheckSearchBasic
        Inherits SearchRecordBasic

        Private accountField As SearchMultiSelectField

        ''' <summary>
        ''' batchNumber is a long condition and checkDate is a date condition; together with
        ''' hasGLImpact, they are the only filters here that are neither multi-selects nor ID
        ''' conditions.
        ''' </summary>
        Private batchNumberField As SearchLongField

        Private checkDateField As SearchDateField

        Private employeeField As SearchMultiSelectField

        Private externalIdField As SearchMultiSelectField

        Private externalIdStringField As SearchStringField

        Private hasGLImpactField As SearchBooleanField

        Private internalIdField As SearchMultiSelectField

        Private internalIdNumberField As SearchLongField

        ''' <summary>
        ''' payrollItem and payrollItemType are two independent multi-select conditions; setting one
        ''' does not constrain the other.
        ''' </summary>
        Private payrollItemField As SearchMultiSelectField

        Private payrollItemTypeField As SearchMultiSelectField

        Public Property account As SearchMultiSelectField
            Get
                Return Me.accountField
            End Get

            Set(ByVal value As SearchMultiSelectField)
                Me.accountField = value
            End Set
        End Property

        Public Property batchNumber As SearchLongField
            Get
                Return Me.batchNumberField
            End Get

            Set(ByVal value As SearchLongField)
                Me.batchNumberField = value
            End Set
        End Property

        Public Property checkDate As SearchDateField
            Get
                Return Me.checkDateField
            End Get

            Set(ByVal value As SearchDateField)
                Me.checkDateField = value
            End Set
        End Property

        Public Property employee As SearchMultiSelectField
            Get
                Return Me.employeeField
            End Get

            Set(ByVal value As SearchMultiSelectField)
                Me.employeeField = value
            End Set
        End Property

        Public Property externalId As SearchMultiSelectField
            Get
                Return Me.externalIdField
            End Get

            Set(ByVal value As SearchMultiSelectField)
                Me.externalIdField = value
            End Set
        End Property

        Public Property externalIdString As SearchStringField
            Get
                Return Me.externalIdStringField
            End Get

            Set(ByVal value As SearchStringField)
                Me.externalIdStringField = value
            End Set
        End Property

        Public Property hasGLImpact As SearchBooleanField
            Get
                Return Me.hasGLImpactField
            End Get

            Set(ByVal value As SearchBooleanField)
                Me.hasGLImpactField = value
            End Set
        End Property

        Public Property internalId As SearchMultiSelectField
            Get
                Return Me.internalIdField
            End Get

            Set(ByVal value As SearchMultiSelectField)
                Me.internalIdField = value
            End Set
        End Property

        Public Property internalIdNumber As SearchLongField
            Get
                Return Me.internalIdNumberField
            End Get

            Set(ByVal value As SearchLongField)
                Me.internalIdNumberField = value
            End Set
        End Property

        Public Property payrollItem As SearchMultiSelectField
            Get
                Return Me.payrollItemField
            End Get

            Set(ByVal value As SearchMultiSelectField)
                Me.payrollItemField = value
            End Set
        End Property

        Public Property payrollItemType As SearchMultiSelectField
            Get
                Return Me.payrollItemTypeField
            End Get

            Set(ByVal value As SearchMultiSelectField)
                Me.payrollItemTypeField = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' Payroll item filter conditions in the common namespace, reached from PaycheckSearch through
    ''' payrollItemJoin. It ends with a customFieldList that is mapped like the other custom-field
    ''' arrays here.
    ''' </summary>
    <System.Serializable(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:common_2018_2.platform.webservices.netsuite.com")>
    Public Class PayrollItemSearchBasic
        Inherits SearchRecordBasic

        ''' <summary>
        ''' expenseAccount and liabilityAccount are separate multi-select account conditions, and
        ''' each is sent only if it is not Nothing.
        ''' </summary>
        Private expenseAccountField As SearchMultiSelectField

        Private externalIdField As SearchMultiSelectField

        Private externalIdStringField As SearchStringField

        Private internalIdField As SearchMultiSelectField

        Private internalIdNumberField As SearchLongField

        ''' <summary>
        ''' itemTypeNoHierarchy is the only SearchEnumMultiSelectField in this file, so it holds a
        ''' different condition type from the SearchMultiSelectField members around it.
        ''' </summary>
        Private itemTypeNoHierarchyField As SearchEnumMultiSelectField

        Private liabilityAccountField As SearchMultiSelectField

        Private nameField As SearchStringField

        Private subsidiaryField As SearchMultiSelectField

        ''' <summary>
        ''' vendor is one more multi-select condition; like subsidiary above, it has no default and
        ''' is omitted while Nothing.
        ''' </summary>
        Private vendorField As SearchMultiSelectField

        Private customFieldListField() As SearchCustomField

        Public Property expenseAccount As SearchMultiSelectField
            Get
                Return Me.expenseAccountField
            End Get

            Set(ByVal value As SearchMultiSelectField)
                Me.expenseAccountField = value
            End Set
        End Property

        Public Property externalId As SearchMultiSelectField
            Get
                Return Me.externalIdField
            End Get

            Set(ByVal value As SearchMultiSelectField)
                Me.externalIdField = value
            End Set
        End Property

        Public Property externalIdString As SearchStringField
            Get
                Return Me.externalIdStringField
            End Get

            Set(ByVal value As SearchStringField)
                Me.externalIdStringField = value
            End Set
        End Property

        Public Property internalId As SearchMultiSelectField
            Get
                Return Me.internalIdField
            End Get

            Set(ByVal value As SearchMultiSelectField)
                Me.internalIdField = value
            End Set
        End Property

        Public Property internalIdNumber As SearchLongField
            Get
                Return Me.internalIdNumberField
            End Get

            Set(ByVal value As SearchLongField)
                Me.internalIdNumberField = value
            End Set
        End Property

        Public Property itemTypeNoHierarchy As SearchEnumMultiSelectField
            Get
                Return Me.itemTypeNoHierarchyField
            End Get

            Set(ByVal value As SearchEnumMultiSelectField)
                Me.itemTypeNoHierarchyField = value
            End Set
        End Property

        Public Property liabilityAccount As SearchMultiSelectField
            Get
                Return Me.liabilityAccountField
            End Get

            Set(ByVal value As SearchMultiSelectField)
                Me.liabilityAccountField = value
            End Set
        End Property

        Public Property name As SearchStringField
            Get
                Return Me.nameField
            End Get

            Set(ByVal value As SearchStringField)
                Me.nameField = value
            End Set
        End Property

        Public Property subsidiary As SearchMultiSelectField
            Get
                Return Me.subsidiaryField
            End Get

            Set(ByVal value As SearchMultiSelectField)
                Me.subsidiaryField = value
            End Set
        End Property

        Public Property vendor As SearchMultiSelectField
            Get
                Return Me.vendorField
            End Get

            Set(ByVal value As SearchMultiSelectField)
                Me.vendorField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlArrayItemAttribute("customField", Namespace:="urn:core_2018_2.platform.webservices.netsuite.com", IsNullable:=False)>
        Public Property customFieldList As SearchCustomField()
            Get
                Return Me.customFieldListField
            End Get

            Set(ByVal value As SearchCustomField())
                Me.customFieldListField = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' Advanced time sheet search in the employees transactions namespace, holding TimeSheetSearch
    ''' criteria, TimeSheetSearchRow columns and the two saved-search attributes; like every
    ''' advanced class here, it only stores what it is given.
    ''' </summary>
    <System.Serializable(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:employees_2018_2.transactions.webservices.netsuite.com")>
    Public Class TimeSheetSearchAdvanced
        Inherits SearchRecord

        Private criteriaField As TimeSheetSearch

        ''' <summary>
        ''' columns is a TimeSheetSearchRow kept apart from criteria, so either can be replaced
        ''' without touching the other.
        ''' </summary>
        Private columnsField As TimeSheetSearchRow

        Private savedSearchIdField As String

        Private savedSearchScriptIdField As String

        Public Property criteria As TimeSheetSearch
            Get
                Return Me.criteriaField
            End Get

            Set(ByVal value As TimeSheetSearch)
                Me.criteriaField = value
            End Set
        End Property

        Public Property columns As TimeSheetSearchRow
            Get
                Return Me.columnsField
            End Get

            Set(ByVal value As TimeSheetSearchRow)
                Me.columnsField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property savedSearchId As String
            Get
                Return Me.savedSearchIdField
            End Get

            Set(ByVal value As String)
                Me.savedSearchIdField = value
            End Set
        End Property

        ''' <summary>
        ''' savedSearchScriptId is another attribute on the same element; both attribute values are
        ''' written as given, with no trimming or format check.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property savedSearchScriptId As String
            Get
                Return Me.savedSearchScriptIdField
            End Get

            Set(ByVal value As String)
                Me.savedSearchScriptIdField = value
            End Set
        End Property
    End Class
End Namespace
