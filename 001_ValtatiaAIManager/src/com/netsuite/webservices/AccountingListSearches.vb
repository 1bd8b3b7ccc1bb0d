' Defines XML-serializable search types for several accounting list records, and every record
' family follows one pattern. A search class holds a basic criteria object for the record plus
' join criteria for related records. A row class pairs a basic row object with join rows,
' mirroring the search members, to choose result columns. An advanced class wraps one search as
' criteria and one row as columns, with two optional saved-search attributes. Caller code fills
' the objects through the public properties and the XML serializer writes them out. Any property
' left Nothing is omitted from the message.
Namespace com.netsuite.webservices
    
    ''' <summary>
    ''' The attributes do four jobs. Serializable allows runtime serialization of the private
    ''' fields. DebuggerStepThrough makes the debugger step over these plain accessors.
    ''' DesignerCategory("code") makes the IDE open the class as code. XmlType places the type in
    ''' the accounting lists namespace. The same attribute set appears on every class in this
    ''' namespace block; only the XmlType namespace varies.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>  _
    Public Class CurrencyRateSearch
        Inherits SearchRecord
        
        ''' <summary>
        ''' Criteria on the currency rate record itself. The serializer ignores this private field
        ''' and reads the public basic property, so the property name alone decides the element
        ''' name.
        ''' </summary>
        Private basicField As CurrencyRateSearchBasic
        
        ''' <summary>
        ''' Criteria on the related employee record, reached through a join. If it is left Nothing,
        ''' no userJoin element is written and no join condition is sent.
        ''' </summary>
        Private userJoinField As EmployeeSearchBasic
        
        ''' <summary>
        ''' The property name becomes the child element name "basic". Renaming or re-casing it
        ''' changes the XML, and the receiving schema would no longer recognise it.
        ''' </summary>
        Public Property basic() As CurrencyRateSearchBasic
            Get
                Return Me.basicField
            End Get
            Set
                Me.basicField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Plain pass-through accessor. Assigning Nothing clears the join so that it is no longer
        ''' serialized.
        ''' </summary>
        Public Property userJoin() As EmployeeSearchBasic
            Get
                Return Me.userJoinField
            End Get
            Set
                Me.userJoinField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Chooses the result columns for currency rate searches. The basic row selects fields of the
    ''' record itself, and userJoin selects fields of the joined employee, matching the two members
    ''' of CurrencyRateSearch one for one.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>  _
    Public Class CurrencyRateSearchRow
        Inherits SearchRow
        
        ''' <summary>
        ''' The row counterpart of CurrencyRateSearch.basic. Its type is the RowBasic variant, not
        ''' the criteria Basic type, and the two are not interchangeable here.
        ''' </summary>
        Private basicField As CurrencyRateSearchRowBasic
        
        ''' <summary>
        ''' Employee columns returned through the join. If it is Nothing, no joined employee columns
        ''' are requested.
        ''' </summary>
        Private userJoinField As EmployeeSearchRowBasic
        
        ''' <summary>
        ''' Serialized as element "basic", the same element name the criteria class uses, so the
        ''' enclosing type, not the element name, tells rows and criteria apart.
        ''' </summary>
        Public Property basic() As CurrencyRateSearchRowBasic
            Get
                Return Me.basicField
            End Get
            Set
                Me.basicField = value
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
    End Class
    
    ''' <summary>
    ''' Bundles a CustomerMessageSearch as criteria, a CustomerMessageSearchRow as columns, and two
    ''' saved-search attributes into one object. The class never checks which members are set, so
    ''' any combination, including none, serializes as given.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>  _
    Public Class CustomerMessageSearchAdvanced
        Inherits SearchRecord
        
        ''' <summary>
        ''' Typed to CustomerMessageSearch, the simple search class below. The same criteria object
        ''' can therefore be sent alone or wrapped here.
        ''' </summary>
        Private criteriaField As CustomerMessageSearch
        
        ''' <summary>
        ''' Typed to CustomerMessageSearchRow, so columns and criteria stay within the same record
        ''' family.
        ''' </summary>
        Private columnsField As CustomerMessageSearchRow
        
        ''' <summary>
        ''' Held as a plain string and written as an XML attribute, not a child element, because its
        ''' property carries XmlAttribute.
        ''' </summary>
        Private savedSearchIdField As String
        
        ''' <summary>
        ''' Independent of savedSearchIdField. Both, either or neither may be set, because nothing
        ''' here links them.
        ''' </summary>
        Private savedSearchScriptIdField As String
        
        ''' <summary>
        ''' Written as element "criteria". A Nothing value leaves the element out entirely.
        ''' </summary>
        Public Property criteria() As CustomerMessageSearch
            Get
                Return Me.criteriaField
            End Get
            Set
                Me.criteriaField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Written as element "columns" after criteria, following the member declaration order the
        ''' serializer uses.
        ''' </summary>
        Public Property columns() As CustomerMessageSearchRow
            Get
                Return Me.columnsField
            End Get
            Set
                Me.columnsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlAttribute makes the serializer write this value as an attribute on the element that
        ''' holds this object. A Nothing value omits the attribute altogether.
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
        ''' A second attribute beside savedSearchId. It is also omitted when Nothing, and it is
        ''' serialized with no check against savedSearchId.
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
    ''' Criteria for customer message records, built like CurrencyRateSearch: one basic criteria
    ''' object plus an employee join.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>  _
    Public Class CustomerMessageSearch
        Inherits SearchRecord
        
        ''' <summary>
        ''' Criteria on the customer message fields. Each of its own members is likewise omitted
        ''' when Nothing, so only the filters actually set are sent.
        ''' </summary>
        Private basicField As CustomerMessageSearchBasic
        
        ''' <summary>
        ''' The employee join shares the EmployeeSearchBasic type with the other search classes
        ''' here, so one employee criteria object can be reused across them.
        ''' </summary>
        Private userJoinField As EmployeeSearchBasic
        
        ''' <summary>
        ''' Accepts only CustomerMessageSearchBasic, so the compiler rejects basic criteria meant
        ''' for another record.
        ''' </summary>
        Public Property basic() As CustomerMessageSearchBasic
            Get
                Return Me.basicField
            End Get
            Set
                Me.basicField = value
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
    End Class
    
    ''' <summary>
    ''' Field-level criteria for customer messages. This class uses the common platform namespace
    ''' rather than the accounting lists namespace. As a result, its type name and the elements of
    ''' its members are qualified in that common namespace, even when nested inside a search from
    ''' the accounting namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Public Class CustomerMessageSearchBasic
        Inherits SearchRecordBasic
        
        ''' <summary>
        ''' Text criterion on the description. Its matching rules live in SearchStringField, not
        ''' here.
        ''' </summary>
        Private descriptionField As SearchStringField
        
        ''' <summary>
        ''' Matches external IDs as a selection of values. It sits beside externalIdString, and both
        ''' can be set at once because the class keeps them independent.
        ''' </summary>
        Private externalIdField As SearchMultiSelectField
        
        ''' <summary>
        ''' The string-match form of the external ID filter. Use it when a text comparison is wanted
        ''' instead of a value selection.
        ''' </summary>
        Private externalIdStringField As SearchStringField
        
        ''' <summary>
        ''' Matches internal IDs as a selection of values, parallel to externalId.
        ''' </summary>
        Private internalIdField As SearchMultiSelectField
        
        ''' <summary>
        ''' The numeric form of the internal ID filter, held in a SearchLongField so that number
        ''' comparisons can be expressed.
        ''' </summary>
        Private internalIdNumberField As SearchLongField
        
        ''' <summary>
        ''' Boolean criterion. If it is left Nothing, no inactive filter is sent, which differs from
        ''' sending a false value.
        ''' </summary>
        Private isInactiveField As SearchBooleanField
        
        Private nameField As SearchStringField
        
        ''' <summary>
        ''' A second boolean criterion, present for customer messages but absent from
        ''' OtherNameCategorySearchBasic.
        ''' </summary>
        Private preferredField As SearchBooleanField
        
        ''' <summary>
        ''' Element name "description" comes from this property name. The serializer writes the
        ''' members in the order they are declared in this class.
        ''' </summary>
        Public Property description() As SearchStringField
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Setting both this and externalIdString sends two separate criteria; this class does not
        ''' merge or choose between them.
        ''' </summary>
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
        
        ''' <summary>
        ''' Same pairing as the external ID members: a selection form here and a numeric form in
        ''' internalIdNumber.
        ''' </summary>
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
        
        Public Property name() As SearchStringField
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Last member of the class, so its element is written after the others.
        ''' </summary>
        Public Property preferred() As SearchBooleanField
            Get
                Return Me.preferredField
            End Get
            Set
                Me.preferredField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Result columns for customer message searches, with the same two-part shape as
    ''' CurrencyRateSearchRow.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>  _
    Public Class CustomerMessageSearchRow
        Inherits SearchRow
        
        ''' <summary>
        ''' Row form of the customer message fields, chosen as columns rather than criteria.
        ''' </summary>
        Private basicField As CustomerMessageSearchRowBasic
        
        ''' <summary>
        ''' Joined employee columns. If it is Nothing, the results carry no employee fields.
        ''' </summary>
        Private userJoinField As EmployeeSearchRowBasic
        
        Public Property basic() As CustomerMessageSearchRowBasic
            Get
                Return Me.basicField
            End Get
            Set
                Me.basicField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Assigning a row object here is what requests the employee columns, because Nothing is
        ''' omitted from the XML.
        ''' </summary>
        Public Property userJoin() As EmployeeSearchRowBasic
            Get
                Return Me.userJoinField
            End Get
            Set
                Me.userJoinField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Wraps OtherNameCategorySearch criteria and OtherNameCategorySearchRow columns with the
    ''' optional saved-search attributes, using the same layout as CustomerMessageSearchAdvanced.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>  _
    Public Class OtherNameCategorySearchAdvanced
        Inherits SearchRecord
        
        ''' <summary>
        ''' Criteria typed to this record family only.
        ''' </summary>
        Private criteriaField As OtherNameCategorySearch
        
        ''' <summary>
        ''' Columns typed to this record family only.
        ''' </summary>
        Private columnsField As OtherNameCategorySearchRow
        
        ''' <summary>
        ''' Written as an attribute through the property below; a Nothing value writes nothing.
        ''' </summary>
        Private savedSearchIdField As String
        
        ''' <summary>
        ''' Second saved-search attribute, not cross-checked against savedSearchIdField.
        ''' </summary>
        Private savedSearchScriptIdField As String
        
        Public Property criteria() As OtherNameCategorySearch
            Get
                Return Me.criteriaField
            End Get
            Set
                Me.criteriaField = value
            End Set
        End Property
        
        Public Property columns() As OtherNameCategorySearchRow
            Get
                Return Me.columnsField
            End Get
            Set
                Me.columnsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlAttribute turns this string into an attribute of the enclosing element rather than a
        ''' child element.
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
        ''' Omitted when Nothing, like savedSearchId.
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
    ''' Criteria for other-name category records: one basic criteria object plus an employee join.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>  _
    Public Class OtherNameCategorySearch
        Inherits SearchRecord
        
        ''' <summary>
        ''' Field criteria for the category record. Each unset member inside it is left out of the
        ''' XML.
        ''' </summary>
        Private basicField As OtherNameCategorySearchBasic
        
        ''' <summary>
        ''' Optional employee join. Nothing means no join condition is sent.
        ''' </summary>
        Private userJoinField As EmployeeSearchBasic
        
        Public Property basic() As OtherNameCategorySearchBasic
            Get
                Return Me.basicField
            End Get
            Set
                Me.basicField = value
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
    End Class
    
    ''' <summary>
    ''' Identity and status criteria for other-name categories, in the common platform namespace. It
    ''' has the same members as CustomerMessageSearchBasic minus description and preferred, so those
    ''' two filters cannot be expressed for this record through this class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Public Class OtherNameCategorySearchBasic
        Inherits SearchRecordBasic
        
        ''' <summary>
        ''' External ID as a selection of values. The string form follows as a separate member.
        ''' </summary>
        Private externalIdField As SearchMultiSelectField
        
        ''' <summary>
        ''' String-match form of the external ID criterion.
        ''' </summary>
        Private externalIdStringField As SearchStringField
        
        ''' <summary>
        ''' Internal ID as a selection of values.
        ''' </summary>
        Private internalIdField As SearchMultiSelectField
        
        ''' <summary>
        ''' Numeric form of the internal ID criterion.
        ''' </summary>
        Private internalIdNumberField As SearchLongField
        
        ''' <summary>
        ''' Boolean criterion on the inactive flag. Nothing sends no filter.
        ''' </summary>
        Private isInactiveField As SearchBooleanField
        
        ''' <summary>
        ''' Text criterion on the name.
        ''' </summary>
        Private nameField As SearchStringField
        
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
        
        Public Property name() As SearchStringField
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Result columns for other-name category searches: a basic row plus joined employee columns.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>  _
    Public Class OtherNameCategorySearchRow
        Inherits SearchRow
        
        ''' <summary>
        ''' Row form of the category fields, selected as output columns.
        ''' </summary>
        Private basicField As OtherNameCategorySearchRowBasic
        
        ''' <summary>
        ''' Joined employee columns, omitted when Nothing.
        ''' </summary>
        Private userJoinField As EmployeeSearchRowBasic
        
        Public Property basic() As OtherNameCategorySearchRowBasic
            Get
                Return Me.basicField
            End Get
            Set
                Me.basicField = value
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
    End Class
    
    ''' <summary>
    ''' Wraps NexusSearch criteria and NexusSearchRow columns with the optional saved-search
    ''' attributes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>  _
    Public Class NexusSearchAdvanced
        Inherits SearchRecord
        
        ''' <summary>
        ''' Criteria typed to NexusSearch.
        ''' </summary>
        Private criteriaField As NexusSearch
        
        ''' <summary>
        ''' Columns typed to NexusSearchRow.
        ''' </summary>
        Private columnsField As NexusSearchRow
        
        Private savedSearchIdField As String
        
        Private savedSearchScriptIdField As String
        
        Public Property criteria() As NexusSearch
            Get
                Return Me.criteriaField
            End Get
            Set
                Me.criteriaField = value
            End Set
        End Property
        
        Public Property columns() As NexusSearchRow
            Get
                Return Me.columnsField
            End Get
            Set
                Me.columnsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Written as an attribute, not an element, and omitted when Nothing.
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
        ''' Second attribute. This class applies no rule between it and savedSearchId.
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
    ''' Criteria for nexus records: one basic criteria object plus an employee join, like the other
    ''' simple search classes here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>  _
    Public Class NexusSearch
        Inherits SearchRecord
        
        ''' <summary>
        ''' Holds the nexus field criteria; only members set inside it reach the XML.
        ''' </summary>
        Private basicField As NexusSearchBasic
        
        ''' <summary>
        ''' Optional employee join criteria.
        ''' </summary>
        Private userJoinField As EmployeeSearchBasic
        
        Public Property basic() As NexusSearchBasic
            Get
                Return Me.basicField
            End Get
            Set
                Me.basicField = value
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
    End Class
    
    ''' <summary>
    ''' Field criteria for nexus records, in the common platform namespace. Country uses the enum
    ''' multi-select type, while parentNexus, state and taxAgency use the plain multi-select type. A
    ''' value built for one type therefore cannot be assigned to the other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Public Class NexusSearchBasic
        Inherits SearchRecordBasic
        
        ''' <summary>
        ''' Enum multi-select criterion. It is the only member of this class using
        ''' SearchEnumMultiSelectField.
        ''' </summary>
        Private countryField As SearchEnumMultiSelectField
        
        ''' <summary>
        ''' Text criterion on the description.
        ''' </summary>
        Private descriptionField As SearchStringField
        
        Private externalIdField As SearchMultiSelectField
        
        Private externalIdStringField As SearchStringField
        
        Private internalIdField As SearchMultiSelectField
        
        Private internalIdNumberField As SearchLongField
        
        Private isInactiveField As SearchBooleanField
        
        ''' <summary>
        ''' Multi-select criterion on the parent nexus, serialized as element "parentNexus".
        ''' </summary>
        Private parentNexusField As SearchMultiSelectField
        
        ''' <summary>
        ''' Multi-select criterion on state, independent of the country criterion above; the class
        ''' does not check that the two agree.
        ''' </summary>
        Private stateField As SearchMultiSelectField
        
        ''' <summary>
        ''' Multi-select criterion on the tax agency.
        ''' </summary>
        Private taxAgencyField As SearchMultiSelectField
        
        ''' <summary>
        ''' Element name "country" comes from this property.
        ''' </summary>
        Public Property country() As SearchEnumMultiSelectField
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
            End Set
        End Property
        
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
        
        ''' <summary>
        ''' The property name is camel-cased exactly as the element must appear, so it must not be
        ''' re-cased.
        ''' </summary>
        Public Property parentNexus() As SearchMultiSelectField
            Get
                Return Me.parentNexusField
            End Get
            Set
                Me.parentNexusField = value
            End Set
        End Property
        
        Public Property state() As SearchMultiSelectField
            Get
                Return Me.stateField
            End Get
            Set
                Me.stateField = value
            End Set
        End Property
        
        Public Property taxAgency() As SearchMultiSelectField
            Get
                Return Me.taxAgencyField
            End Get
            Set
                Me.taxAgencyField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Result columns for nexus searches: a basic row plus joined employee columns.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>  _
    Public Class NexusSearchRow
        Inherits SearchRow
        
        ''' <summary>
        ''' Row form of the nexus fields.
        ''' </summary>
        Private basicField As NexusSearchRowBasic
        
        ''' <summary>
        ''' Joined employee columns; Nothing requests none.
        ''' </summary>
        Private userJoinField As EmployeeSearchRowBasic
        
        Public Property basic() As NexusSearchRowBasic
            Get
                Return Me.basicField
            End Get
            Set
                Me.basicField = value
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
    End Class
    
    ''' <summary>
    ''' Wraps RevRecTemplateSearch criteria and RevRecTemplateSearchRow columns with the optional
    ''' saved-search attributes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>  _
    Public Class RevRecTemplateSearchAdvanced
        Inherits SearchRecord
        
        ''' <summary>
        ''' Criteria typed to RevRecTemplateSearch.
        ''' </summary>
        Private criteriaField As RevRecTemplateSearch
        
        ''' <summary>
        ''' Columns typed to RevRecTemplateSearchRow.
        ''' </summary>
        Private columnsField As RevRecTemplateSearchRow
        
        Private savedSearchIdField As String
        
        Private savedSearchScriptIdField As String
        
        Public Property criteria() As RevRecTemplateSearch
            Get
                Return Me.criteriaField
            End Get
            Set
                Me.criteriaField = value
            End Set
        End Property
        
        Public Property columns() As RevRecTemplateSearchRow
            Get
                Return Me.columnsField
            End Get
            Set
                Me.columnsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Written as an attribute of the enclosing element and omitted when Nothing.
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
        ''' Second saved-search attribute, serialized independently of savedSearchId.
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
    ''' Criteria for RevRecTemplate records: one basic criteria object plus an employee join.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>  _
    Public Class RevRecTemplateSearch
        Inherits SearchRecord
        
        ''' <summary>
        ''' Holds the template field criteria, whose unset members are left out.
        ''' </summary>
        Private basicField As RevRecTemplateSearchBasic
        
        ''' <summary>
        ''' Optional employee join criteria.
        ''' </summary>
        Private userJoinField As EmployeeSearchBasic
        
        Public Property basic() As RevRecTemplateSearchBasic
            Get
                Return Me.basicField
            End Get
            Set
                Me.basicField = value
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
    End Class
    
    ''' <summary>
    ''' Field criteria for RevRecTemplate records, in the common platform namespace and the largest
    ''' basic class in this block. It groups its criteria by field type. amorMethod, amorTermSrc and
    ''' amorType take enum multi-selects. amorPeriod, amorStartOffset and periodOffset take long
    ''' values. The three account members take multi-selects. useForeignAmounts and isInactive take
    ''' booleans.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Public Class RevRecTemplateSearchBasic
        Inherits SearchRecordBasic
        
        ''' <summary>
        ''' Enum multi-select criterion, one of three enum criteria in this class.
        ''' </summary>
        Private amorMethodField As SearchEnumMultiSelectField
        
        ''' <summary>
        ''' Long criterion, so numeric comparisons on this field are carried by SearchLongField.
        ''' </summary>
        Private amorPeriodField As SearchLongField
        
        ''' <summary>
        ''' Long criterion, kept separate from periodOffset; each is sent only when set.
        ''' </summary>
        Private amorStartOffsetField As SearchLongField
        
        ''' <summary>
        ''' Enum multi-select criterion.
        ''' </summary>
        Private amorTermSrcField As SearchEnumMultiSelectField
        
        ''' <summary>
        ''' Enum multi-select criterion.
        ''' </summary>
        Private amorTypeField As SearchEnumMultiSelectField
        
        ''' <summary>
        ''' Multi-select criterion on contraAccount. It sits beside deferralAccount and
        ''' targetAccount, which share its type.
        ''' </summary>
        Private contraAccountField As SearchMultiSelectField
        
        ''' <summary>
        ''' Multi-select criterion on deferralAccount. Because all three account members share one
        ''' type, the compiler does not catch an object placed in the wrong one; only the element
        ''' name differs.
        ''' </summary>
        Private deferralAccountField As SearchMultiSelectField
        
        Private externalIdField As SearchMultiSelectField
        
        Private externalIdStringField As SearchStringField
        
        Private internalIdField As SearchMultiSelectField
        
        Private internalIdNumberField As SearchLongField
        
        Private isInactiveField As SearchBooleanField
        
        Private nameField As SearchStringField
        
        ''' <summary>
        ''' Long criterion on periodOffset, distinct from amorStartOffset.
        ''' </summary>
        Private periodOffsetField As SearchLongField
        
        ''' <summary>
        ''' Multi-select criterion on targetAccount.
        ''' </summary>
        Private targetAccountField As SearchMultiSelectField
        
        ''' <summary>
        ''' Boolean criterion. Nothing sends no filter, which is not the same as a false value.
        ''' </summary>
        Private useForeignAmountsField As SearchBooleanField
        
        ''' <summary>
        ''' Element names such as "amorMethod" come straight from these property names, so they must
        ''' stay as written.
        ''' </summary>
        Public Property amorMethod() As SearchEnumMultiSelectField
            Get
                Return Me.amorMethodField
            End Get
            Set
                Me.amorMethodField = value
            End Set
        End Property
        
        Public Property amorPeriod() As SearchLongField
            Get
                Return Me.amorPeriodField
            End Get
            Set
                Me.amorPeriodField = value
            End Set
        End Property
        
        Public Property amorStartOffset() As SearchLongField
            Get
                Return Me.amorStartOffsetField
            End Get
            Set
                Me.amorStartOffsetField = value
            End Set
        End Property
        
        Public Property amorTermSrc() As SearchEnumMultiSelectField
            Get
                Return Me.amorTermSrcField
            End Get
            Set
                Me.amorTermSrcField = value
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
        
        Public Property contraAccount() As SearchMultiSelectField
            Get
                Return Me.contraAccountField
            End Get
            Set
                Me.contraAccountField = value
            End Set
        End Property
        
        Public Property deferralAccount() As SearchMultiSelectField
            Get
                Return Me.deferralAccountField
            End Get
            Set
                Me.deferralAccountField = value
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
        
        Public Property name() As SearchStringField
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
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
        
        ''' <summary>
        ''' The third account criterion, serialized as element "targetAccount".
        ''' </summary>
        Public Property targetAccount() As SearchMultiSelectField
            Get
                Return Me.targetAccountField
            End Get
            Set
                Me.targetAccountField = value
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
    ''' Result columns for RevRecTemplate searches: a basic row plus joined employee columns.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>  _
    Public Class RevRecTemplateSearchRow
        Inherits SearchRow
        
        ''' <summary>
        ''' Row form of the template fields.
        ''' </summary>
        Private basicField As RevRecTemplateSearchRowBasic
        
        ''' <summary>
        ''' Joined employee columns; Nothing requests none.
        ''' </summary>
        Private userJoinField As EmployeeSearchRowBasic
        
        Public Property basic() As RevRecTemplateSearchRowBasic
            Get
                Return Me.basicField
            End Get
            Set
                Me.basicField = value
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
    End Class
    
    ''' <summary>
    ''' Wraps RevRecScheduleSearch criteria and RevRecScheduleSearchRow columns with the optional
    ''' saved-search attributes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>  _
    Public Class RevRecScheduleSearchAdvanced
        Inherits SearchRecord
        
        ''' <summary>
        ''' Criteria typed to RevRecScheduleSearch, which carries more joins than the other searches
        ''' here.
        ''' </summary>
        Private criteriaField As RevRecScheduleSearch
        
        ''' <summary>
        ''' Columns typed to RevRecScheduleSearchRow, whose joins mirror those criteria.
        ''' </summary>
        Private columnsField As RevRecScheduleSearchRow
        
        Private savedSearchIdField As String
        
        Private savedSearchScriptIdField As String
        
        Public Property criteria() As RevRecScheduleSearch
            Get
                Return Me.criteriaField
            End Get
            Set
                Me.criteriaField = value
            End Set
        End Property
        
        Public Property columns() As RevRecScheduleSearchRow
            Get
                Return Me.columnsField
            End Get
            Set
                Me.columnsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Written as an attribute and omitted when Nothing.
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
        ''' Second saved-search attribute, not checked against savedSearchId.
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
    ''' Criteria for RevRecSchedule records. Besides the basic criteria it can join to transactions
    ''' in two ways, to customers, to items and to employees. Each join is optional and is written
    ''' only when assigned.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>  _
    Public Class RevRecScheduleSearch
        Inherits SearchRecord
        
        ''' <summary>
        ''' Field criteria on the schedule record itself.
        ''' </summary>
        Private basicField As RevRecScheduleSearchBasic
        
        ''' <summary>
        ''' Transaction criteria under the appliedToTransactionJoin element. It shares its type with
        ''' transactionJoinField, but the two are separate joins.
        ''' </summary>
        Private appliedToTransactionJoinField As TransactionSearchBasic
        
        ''' <summary>
        ''' Customer criteria through a join; Nothing sends none.
        ''' </summary>
        Private customerJoinField As CustomerSearchBasic
        
        ''' <summary>
        ''' Item criteria through a join; Nothing sends none.
        ''' </summary>
        Private itemJoinField As ItemSearchBasic
        
        ''' <summary>
        ''' Transaction criteria under the transactionJoin element. The same TransactionSearchBasic
        ''' object placed here or in appliedToTransactionJoin produces a different request, because
        ''' only the element name differs.
        ''' </summary>
        Private transactionJoinField As TransactionSearchBasic
        
        ''' <summary>
        ''' Employee criteria through a join, as in every search class here.
        ''' </summary>
        Private userJoinField As EmployeeSearchBasic
        
        Public Property basic() As RevRecScheduleSearchBasic
            Get
                Return Me.basicField
            End Get
            Set
                Me.basicField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Element name "appliedToTransactionJoin" is what separates this join from transactionJoin
        ''' in the XML.
        ''' </summary>
        Public Property appliedToTransactionJoin() As TransactionSearchBasic
            Get
                Return Me.appliedToTransactionJoinField
            End Get
            Set
                Me.appliedToTransactionJoinField = value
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
        
        Public Property itemJoin() As ItemSearchBasic
            Get
                Return Me.itemJoinField
            End Get
            Set
                Me.itemJoinField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The compiler accepts the same object type here as in appliedToTransactionJoin, so the
        ''' choice between them rests with the caller.
        ''' </summary>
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
    End Class
    
    ''' <summary>
    ''' Result columns for RevRecSchedule searches. It has one row member per join in
    ''' RevRecScheduleSearch, using the RowBasic types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>  _
    Public Class RevRecScheduleSearchRow
        Inherits SearchRow
        
        ''' <summary>
        ''' Row form of the schedule fields.
        ''' </summary>
        Private basicField As RevRecScheduleSearchRowBasic
        
        ''' <summary>
        ''' Transaction columns from the appliedToTransaction join. They share a type with
        ''' transactionJoin but are serialized under a separate element name.
        ''' </summary>
        Private appliedToTransactionJoinField As TransactionSearchRowBasic
        
        ''' <summary>
        ''' Customer columns through the join.
        ''' </summary>
        Private customerJoinField As CustomerSearchRowBasic
        
        ''' <summary>
        ''' Item columns through the join.
        ''' </summary>
        Private itemJoinField As ItemSearchRowBasic
        
        ''' <summary>
        ''' Transaction columns from the transactionJoin join, kept apart from
        ''' appliedToTransactionJoin.
        ''' </summary>
        Private transactionJoinField As TransactionSearchRowBasic
        
        ''' <summary>
        ''' Employee columns through the join.
        ''' </summary>
        Private userJoinField As EmployeeSearchRowBasic
        
        Public Property basic() As RevRecScheduleSearchRowBasic
            Get
                Return Me.basicField
            End Get
            Set
                Me.basicField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Element name "appliedToTransactionJoin" matches the criteria side, so the row and search
        ''' members pair by name.
        ''' </summary>
        Public Property appliedToTransactionJoin() As TransactionSearchRowBasic
            Get
                Return Me.appliedToTransactionJoinField
            End Get
            Set
                Me.appliedToTransactionJoinField = value
            End Set
        End Property
        
        Public Property customerJoin() As CustomerSearchRowBasic
            Get
                Return Me.customerJoinField
            End Get
            Set
                Me.customerJoinField = value
            End Set
        End Property
        
        Public Property itemJoin() As ItemSearchRowBasic
            Get
                Return Me.itemJoinField
            End Get
            Set
                Me.itemJoinField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Serialized as "transactionJoin", matching the criteria member of the same name.
        ''' </summary>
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
    End Class
    
    ''' <summary>
    ''' Wraps InventoryNumberSearch criteria and InventoryNumberSearchRow columns with the optional
    ''' saved-search attributes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>  _
    Public Class InventoryNumberSearchAdvanced
        Inherits SearchRecord
        
        ''' <summary>
        ''' Criteria typed to InventoryNumberSearch, the only search here with custom joins.
        ''' </summary>
        Private criteriaField As InventoryNumberSearch
        
        ''' <summary>
        ''' Columns typed to InventoryNumberSearchRow.
        ''' </summary>
        Private columnsField As InventoryNumberSearchRow
        
        Private savedSearchIdField As String
        
        Private savedSearchScriptIdField As String
        
        Public Property criteria() As InventoryNumberSearch
            Get
                Return Me.criteriaField
            End Get
            Set
                Me.criteriaField = value
            End Set
        End Property
        
        Public Property columns() As InventoryNumberSearchRow
            Get
                Return Me.columnsField
            End Get
            Set
                Me.columnsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Written as an attribute and omitted when Nothing.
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
        ''' Second saved-search attribute, not checked against savedSearchId.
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
    ''' Criteria for inventory numbers: basic criteria, an item join, an employee join and a
    ''' variable-length list of custom search joins. Only the custom joins are an array, so this is
    ''' the one search here that can carry repeated join elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>  _
    Public Class InventoryNumberSearch
        Inherits SearchRecord
        
        ''' <summary>
        ''' Field criteria on the inventory number record.
        ''' </summary>
        Private basicField As InventoryNumberSearchBasic
        
        ''' <summary>
        ''' Item criteria through a join; Nothing sends none.
        ''' </summary>
        Private itemJoinField As ItemSearchBasic
        
        ''' <summary>
        ''' Employee criteria through a join; Nothing sends none.
        ''' </summary>
        Private userJoinField As EmployeeSearchBasic
        
        ''' <summary>
        ''' Array of custom joins, Nothing until assigned; this class adds no helper to append
        ''' entries.
        ''' </summary>
        Private customSearchJoinField() As CustomSearchJoin
        
        Public Property basic() As InventoryNumberSearchBasic
            Get
                Return Me.basicField
            End Get
            Set
                Me.basicField = value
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
        
        Public Property userJoin() As EmployeeSearchBasic
            Get
                Return Me.userJoinField
            End Get
            Set
                Me.userJoinField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlElement on an array writes each entry as its own customSearchJoin element directly
        ''' inside this search, with no wrapping element. For example, two entries give two sibling
        ''' customSearchJoin elements, and Nothing or an empty array gives none.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("customSearchJoin")>  _
        Public Property customSearchJoin() As CustomSearchJoin()
            Get
                ' Returns the array itself, not a copy, so changing its entries changes what will
                ' be serialized.
                Return Me.customSearchJoinField
            End Get
            Set
                ' Replaces the whole array; to add one join, the caller builds a new array holding
                ' the old entries plus the new one.
                Me.customSearchJoinField = value
            End Set
        End Property
    End Class
    
End Namespace
