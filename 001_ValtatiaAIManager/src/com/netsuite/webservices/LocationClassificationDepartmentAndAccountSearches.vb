' Defines plain data classes that XmlSerializer converts to and from the web service's SOAP search
' messages, with one group of classes per searchable record. For each record, an Advanced class
' pairs a criteria object with a columns object and can also name a saved search by id or script
' id. The criteria object is a SearchRecord subclass holding the record's basic filters and its
' join filters. The columns object is a SearchRow subclass that says which fields to return for
' each result row. The classes hold no logic and share no state, and any reference member left
' Nothing is simply left out of the written XML.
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
    ''' Filter set for inventory numbers held in bins. It derives from SearchRecordBasic, where the
    ''' other classes here derive from SearchRecord or SearchRow. Its XmlType namespace is the
    ''' common platform namespace, not the lists namespace used further down. The serializer
    ''' qualifies every element with that namespace, so changing the string breaks the match with
    ''' the service schema.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),
     SerializableAttribute(),
     DebuggerStepThroughAttribute(),
     DesignerCategoryAttribute("code"),
     XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>
    Public Class InventoryNumberBinSearchBasic
        Inherits SearchRecordBasic

        ''' <summary>
        ''' Bin filter. Because it is a multi-select field, one filter can carry several bins.
        ''' </summary>
        Private binNumberField As SearchMultiSelectField

        ''' <summary>
        ''' Text filter on the inventory number itself, using the string filter type rather than a
        ''' reference list.
        ''' </summary>
        Private inventoryNumberField As SearchStringField

        ''' <summary>
        ''' Location filter, multi-select like the bin filter, so one search can span several
        ''' locations.
        ''' </summary>
        Private locationField As SearchMultiSelectField

        ''' <summary>
        ''' Numeric filter on available quantity. It is separate from the on-hand quantity so each
        ''' can get its own comparison.
        ''' </summary>
        Private quantityAvailableField As SearchDoubleField

        ''' <summary>
        ''' Numeric filter on on-hand quantity, serialized as its own element next to
        ''' quantityAvailable.
        ''' </summary>
        Private quantityOnHandField As SearchDoubleField

        ''' <summary>
        ''' As with every property in this file, the accessors only read and write the backing
        ''' field, with no checks. Assigning Nothing drops the filter from the serialized request.
        ''' </summary>
        Public Property binNumber() As SearchMultiSelectField
            Get
                Return Me.binNumberField
            End Get
            Set(value As SearchMultiSelectField)
                Me.binNumberField = value
            End Set
        End Property

        ''' <summary>
        ''' XmlSerializer takes the element name from the property name, so renaming a property
        ''' changes the XML the service receives.
        ''' </summary>
        Public Property inventoryNumber() As SearchStringField
            Get
                Return Me.inventoryNumberField
            End Get
            Set(value As SearchStringField)
                Me.inventoryNumberField = value
            End Set
        End Property

        Public Property location() As SearchMultiSelectField
            Get
                Return Me.locationField
            End Get
            Set(value As SearchMultiSelectField)
                Me.locationField = value
            End Set
        End Property

        ''' <summary>
        ''' The declared order of these properties is the order XmlSerializer writes the elements
        ''' in, so reordering them changes the output sequence.
        ''' </summary>
        Public Property quantityAvailable() As SearchDoubleField
            Get
                Return Me.quantityAvailableField
            End Get
            Set(value As SearchDoubleField)
                Me.quantityAvailableField = value
            End Set
        End Property

        Public Property quantityOnHand() As SearchDoubleField
            Get
                Return Me.quantityOnHandField
            End Get
            Set(value As SearchDoubleField)
                Me.quantityOnHandField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Combines location criteria and result columns in one search request. SerializableAttribute
    ''' lets runtime serializers handle instances. DebuggerStepThroughAttribute makes the debugger
    ''' skip these trivial accessors. DesignerCategoryAttribute("code") keeps the IDE from opening
    ''' the class in a designer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),
     SerializableAttribute(),
     DebuggerStepThroughAttribute(),
     DesignerCategoryAttribute("code"),
     XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>
    Public Class LocationSearchAdvanced
        Inherits SearchRecord

        ''' <summary>
        ''' Filter side of the search, written as a nested criteria element. It decides which
        ''' locations match.
        ''' </summary>
        Private criteriaField As LocationSearch

        ''' <summary>
        ''' Column side of the search, written as a columns element. The members populated on this
        ''' LocationSearchRow decide which fields and joined fields come back for each row.
        ''' </summary>
        Private columnsField As LocationSearchRow

        ''' <summary>
        ''' Saved-search reference by id. Nothing in this class stops it being set together with the
        ''' script id below, so the caller chooses which to fill.
        ''' </summary>
        Private savedSearchIdField As String

        ''' <summary>
        ''' Saved-search reference by script id, stored independently of the numeric id.
        ''' </summary>
        Private savedSearchScriptIdField As String

        Public Property criteria() As LocationSearch
            Get
                Return Me.criteriaField
            End Get
            Set(value As LocationSearch)
                Me.criteriaField = value
            End Set
        End Property

        Public Property columns() As LocationSearchRow
            Get
                Return Me.columnsField
            End Get
            Set(value As LocationSearchRow)
                Me.columnsField = value
            End Set
        End Property

        ''' <summary>
        ''' XmlAttributeAttribute writes the value as an attribute on this search's own element
        ''' instead of as a child element. Removing it would change the shape of the request.
        ''' </summary>
        <XmlAttributeAttribute()>
        Public Property savedSearchId() As String
            Get
                Return Me.savedSearchIdField
            End Get
            Set(value As String)
                Me.savedSearchIdField = value
            End Set
        End Property

        ''' <summary>
        ''' Also written as an attribute. When the value is Nothing, the serializer writes no
        ''' attribute at all.
        ''' </summary>
        <XmlAttributeAttribute()>
        Public Property savedSearchScriptId() As String
            Get
                Return Me.savedSearchScriptIdField
            End Get
            Set(value As String)
                Me.savedSearchScriptIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Criteria for a location search. It holds the basic filter set on the location itself and
    ''' separate filter sets for related records, each under its own join element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),
     SerializableAttribute(),
     DebuggerStepThroughAttribute(),
     DesignerCategoryAttribute("code"),
     XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>
    Public Class LocationSearch
        Inherits SearchRecord

        ''' <summary>
        ''' Basic filters on the location's own fields.
        ''' </summary>
        Private basicField As LocationSearchBasic

        ''' <summary>
        ''' addressJoin and returnAddressJoin have the same type, AddressSearchBasic. Only the
        ''' element name, taken from the property name, shows which address a filter set targets.
        ''' </summary>
        Private addressJoinField As AddressSearchBasic

        Private returnAddressJoinField As AddressSearchBasic

        ''' <summary>
        ''' Filters on the related employee, using the same EmployeeSearchBasic type as the userJoin
        ''' of the other criteria classes in this file.
        ''' </summary>
        Private userJoinField As EmployeeSearchBasic

        ''' <summary>
        ''' Array of custom-record join filters. It may hold any number of entries, or be Nothing.
        ''' </summary>
        Private customSearchJoinField() As CustomSearchJoin

        Public Property basic() As LocationSearchBasic
            Get
                Return Me.basicField
            End Get
            Set(value As LocationSearchBasic)
                Me.basicField = value
            End Set
        End Property

        Public Property addressJoin() As AddressSearchBasic
            Get
                Return Me.addressJoinField
            End Get
            Set(value As AddressSearchBasic)
                Me.addressJoinField = value
            End Set
        End Property

        Public Property returnAddressJoin() As AddressSearchBasic
            Get
                Return Me.returnAddressJoinField
            End Get
            Set(value As AddressSearchBasic)
                Me.returnAddressJoinField = value
            End Set
        End Property

        Public Property userJoin() As EmployeeSearchBasic
            Get
                Return Me.userJoinField
            End Get
            Set(value As EmployeeSearchBasic)
                Me.userJoinField = value
            End Set
        End Property

        ''' <summary>
        ''' XmlElementAttribute with a fixed name writes each array item as its own customSearchJoin
        ''' element directly inside the parent, with no wrapping array element. An empty or Nothing
        ''' array writes no such element.
        ''' </summary>
        <XmlElementAttribute("customSearchJoin")>
        Public Property customSearchJoin() As CustomSearchJoin()
            Get
                Return Me.customSearchJoinField
            End Get
            Set(value As CustomSearchJoin())
                Me.customSearchJoinField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Result-side mirror of LocationSearch. Each filter type ending in Basic is replaced by its
    ''' RowBasic counterpart, and the property names are kept, so a criteria join and its column
    ''' join use the same element name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),
     SerializableAttribute(),
     DebuggerStepThroughAttribute(),
     DesignerCategoryAttribute("code"),
     XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>
    Public Class LocationSearchRow
        Inherits SearchRow

        ''' <summary>
        ''' Columns from the location's own fields to return for each row.
        ''' </summary>
        Private basicField As LocationSearchRowBasic

        ''' <summary>
        ''' Address columns. As on the criteria side, the property name is the only thing separating
        ''' the main address from the return address.
        ''' </summary>
        Private addressJoinField As AddressSearchRowBasic

        Private returnAddressJoinField As AddressSearchRowBasic

        Private userJoinField As EmployeeSearchRowBasic

        ''' <summary>
        ''' Custom join columns use CustomSearchRowBasic, not the CustomSearchJoin type used by the
        ''' criteria class.
        ''' </summary>
        Private customSearchJoinField() As CustomSearchRowBasic

        Public Property basic() As LocationSearchRowBasic
            Get
                Return Me.basicField
            End Get
            Set(value As LocationSearchRowBasic)
                Me.basicField = value
            End Set
        End Property

        Public Property addressJoin() As AddressSearchRowBasic
            Get
                Return Me.addressJoinField
            End Get
            Set(value As AddressSearchRowBasic)
                Me.addressJoinField = value
            End Set
        End Property

        Public Property returnAddressJoin() As AddressSearchRowBasic
            Get
                Return Me.returnAddressJoinField
            End Get
            Set(value As AddressSearchRowBasic)
                Me.returnAddressJoinField = value
            End Set
        End Property

        Public Property userJoin() As EmployeeSearchRowBasic
            Get
                Return Me.userJoinField
            End Get
            Set(value As EmployeeSearchRowBasic)
                Me.userJoinField = value
            End Set
        End Property

        ''' <summary>
        ''' On deserialization, the serializer collects the repeated customSearchJoin elements back
        ''' into this array in document order.
        ''' </summary>
        <XmlElementAttribute("customSearchJoin")>
        Public Property customSearchJoin() As CustomSearchRowBasic()
            Get
                Return Me.customSearchJoinField
            End Get
            Set(value As CustomSearchRowBasic())
                Me.customSearchJoinField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Same shape as LocationSearchAdvanced, but for classification records. Only the types of
    ''' criteria and columns differ, and the saved-search attributes behave the same.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),
     SerializableAttribute(),
     DebuggerStepThroughAttribute(),
     DesignerCategoryAttribute("code"),
     XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>
    Public Class ClassificationSearchAdvanced
        Inherits SearchRecord

        ''' <summary>
        ''' Classification filters, which pick the matching records.
        ''' </summary>
        Private criteriaField As ClassificationSearch

        ''' <summary>
        ''' Classification columns, which pick the fields returned for each row.
        ''' </summary>
        Private columnsField As ClassificationSearchRow

        Private savedSearchIdField As String

        Private savedSearchScriptIdField As String

        Public Property criteria() As ClassificationSearch
            Get
                Return Me.criteriaField
            End Get
            Set(value As ClassificationSearch)
                Me.criteriaField = value
            End Set
        End Property

        Public Property columns() As ClassificationSearchRow
            Get
                Return Me.columnsField
            End Get
            Set(value As ClassificationSearchRow)
                Me.columnsField = value
            End Set
        End Property

        ''' <summary>
        ''' Written as an XML attribute, not a child element, just like the location version.
        ''' </summary>
        <XmlAttributeAttribute()>
        Public Property savedSearchId() As String
            Get
                Return Me.savedSearchIdField
            End Get
            Set(value As String)
                Me.savedSearchIdField = value
            End Set
        End Property

        <XmlAttributeAttribute()>
        Public Property savedSearchScriptId() As String
            Get
                Return Me.savedSearchScriptIdField
            End Get
            Set(value As String)
                Me.savedSearchScriptIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Classification criteria. Besides the basic filters, it offers only the employee join and
    ''' custom joins, unlike LocationSearch, which also has two address joins.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),
     SerializableAttribute(),
     DebuggerStepThroughAttribute(),
     DesignerCategoryAttribute("code"),
     XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>
    Public Class ClassificationSearch
        Inherits SearchRecord

        Private basicField As ClassificationSearchBasic

        ''' <summary>
        ''' Employee filters, using EmployeeSearchBasic as in every criteria class here.
        ''' </summary>
        Private userJoinField As EmployeeSearchBasic

        Private customSearchJoinField() As CustomSearchJoin

        Public Property basic() As ClassificationSearchBasic
            Get
                Return Me.basicField
            End Get
            Set(value As ClassificationSearchBasic)
                Me.basicField = value
            End Set
        End Property

        Public Property userJoin() As EmployeeSearchBasic
            Get
                Return Me.userJoinField
            End Get
            Set(value As EmployeeSearchBasic)
                Me.userJoinField = value
            End Set
        End Property

        ''' <summary>
        ''' Repeated customSearchJoin elements with no wrapper, so the number of elements written
        ''' equals the length of the array.
        ''' </summary>
        <XmlElementAttribute("customSearchJoin")>
        Public Property customSearchJoin() As CustomSearchJoin()
            Get
                Return Me.customSearchJoinField
            End Get
            Set(value As CustomSearchJoin())
                Me.customSearchJoinField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Result columns for classification searches, in the same basic-plus-employee-plus-custom
    ''' layout as ClassificationSearch.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),
     SerializableAttribute(),
     DebuggerStepThroughAttribute(),
     DesignerCategoryAttribute("code"),
     XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>
    Public Class ClassificationSearchRow
        Inherits SearchRow

        Private basicField As ClassificationSearchRowBasic

        ''' <summary>
        ''' Employee columns, using EmployeeSearchRowBasic to match the criteria-side
        ''' EmployeeSearchBasic.
        ''' </summary>
        Private userJoinField As EmployeeSearchRowBasic

        Private customSearchJoinField() As CustomSearchRowBasic

        Public Property basic() As ClassificationSearchRowBasic
            Get
                Return Me.basicField
            End Get
            Set(value As ClassificationSearchRowBasic)
                Me.basicField = value
            End Set
        End Property

        Public Property userJoin() As EmployeeSearchRowBasic
            Get
                Return Me.userJoinField
            End Get
            Set(value As EmployeeSearchRowBasic)
                Me.userJoinField = value
            End Set
        End Property

        <XmlElementAttribute("customSearchJoin")>
        Public Property customSearchJoin() As CustomSearchRowBasic()
            Get
                Return Me.customSearchJoinField
            End Get
            Set(value As CustomSearchRowBasic())
                Me.customSearchJoinField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Department variant of the Advanced pattern: one criteria object, one columns object, and two
    ''' optional saved-search attributes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),
     SerializableAttribute(),
     DebuggerStepThroughAttribute(),
     DesignerCategoryAttribute("code"),
     XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>
    Public Class DepartmentSearchAdvanced
        Inherits SearchRecord

        ''' <summary>
        ''' Department criteria, of type DepartmentSearch.
        ''' </summary>
        Private criteriaField As DepartmentSearch

        ''' <summary>
        ''' Department columns, of type DepartmentSearchRow.
        ''' </summary>
        Private columnsField As DepartmentSearchRow

        Private savedSearchIdField As String

        Private savedSearchScriptIdField As String

        Public Property criteria() As DepartmentSearch
            Get
                Return Me.criteriaField
            End Get
            Set(value As DepartmentSearch)
                Me.criteriaField = value
            End Set
        End Property

        Public Property columns() As DepartmentSearchRow
            Get
                Return Me.columnsField
            End Get
            Set(value As DepartmentSearchRow)
                Me.columnsField = value
            End Set
        End Property

        ''' <summary>
        ''' Serialized as an attribute, like the savedSearchId properties of the other Advanced
        ''' classes.
        ''' </summary>
        <XmlAttributeAttribute()>
        Public Property savedSearchId() As String
            Get
                Return Me.savedSearchIdField
            End Get
            Set(value As String)
                Me.savedSearchIdField = value
            End Set
        End Property

        <XmlAttributeAttribute()>
        Public Property savedSearchScriptId() As String
            Get
                Return Me.savedSearchScriptIdField
            End Get
            Set(value As String)
                Me.savedSearchScriptIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Department criteria, with the same three-part layout as ClassificationSearch: basic filters,
    ''' the employee join, and custom joins.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),
     SerializableAttribute(),
     DebuggerStepThroughAttribute(),
     DesignerCategoryAttribute("code"),
     XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>
    Public Class DepartmentSearch
        Inherits SearchRecord

        Private basicField As DepartmentSearchBasic

        Private userJoinField As EmployeeSearchBasic

        Private customSearchJoinField() As CustomSearchJoin

        Public Property basic() As DepartmentSearchBasic
            Get
                Return Me.basicField
            End Get
            Set(value As DepartmentSearchBasic)
                Me.basicField = value
            End Set
        End Property

        Public Property userJoin() As EmployeeSearchBasic
            Get
                Return Me.userJoinField
            End Get
            Set(value As EmployeeSearchBasic)
                Me.userJoinField = value
            End Set
        End Property

        ''' <summary>
        ''' Same repeated, unwrapped customSearchJoin element mapping as the other criteria classes.
        ''' </summary>
        <XmlElementAttribute("customSearchJoin")>
        Public Property customSearchJoin() As CustomSearchJoin()
            Get
                Return Me.customSearchJoinField
            End Get
            Set(value As CustomSearchJoin())
                Me.customSearchJoinField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Department result columns, keeping the member names of DepartmentSearch so criteria and
    ''' column elements line up.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),
     SerializableAttribute(),
     DebuggerStepThroughAttribute(),
     DesignerCategoryAttribute("code"),
     XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>
    Public Class DepartmentSearchRow
        Inherits SearchRow

        Private basicField As DepartmentSearchRowBasic

        Private userJoinField As EmployeeSearchRowBasic

        Private customSearchJoinField() As CustomSearchRowBasic

        Public Property basic() As DepartmentSearchRowBasic
            Get
                Return Me.basicField
            End Get
            Set(value As DepartmentSearchRowBasic)
                Me.basicField = value
            End Set
        End Property

        Public Property userJoin() As EmployeeSearchRowBasic
            Get
                Return Me.userJoinField
            End Get
            Set(value As EmployeeSearchRowBasic)
                Me.userJoinField = value
            End Set
        End Property

        <XmlElementAttribute("customSearchJoin")>
        Public Property customSearchJoin() As CustomSearchRowBasic()
            Get
                Return Me.customSearchJoinField
            End Get
            Set(value As CustomSearchRowBasic())
                Me.customSearchJoinField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Account variant of the Advanced pattern, in the same lists accounting namespace as the
    ''' location, classification and department classes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),
     SerializableAttribute(),
     DebuggerStepThroughAttribute(),
     DesignerCategoryAttribute("code"),
     XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>
    Public Class AccountSearchAdvanced
        Inherits SearchRecord

        ''' <summary>
        ''' Account criteria, of type AccountSearch.
        ''' </summary>
        Private criteriaField As AccountSearch

        ''' <summary>
        ''' Account columns, of type AccountSearchRow.
        ''' </summary>
        Private columnsField As AccountSearchRow

        Private savedSearchIdField As String

        Private savedSearchScriptIdField As String

        Public Property criteria() As AccountSearch
            Get
                Return Me.criteriaField
            End Get
            Set(value As AccountSearch)
                Me.criteriaField = value
            End Set
        End Property

        Public Property columns() As AccountSearchRow
            Get
                Return Me.columnsField
            End Get
            Set(value As AccountSearchRow)
                Me.columnsField = value
            End Set
        End Property

        <XmlAttributeAttribute()>
        Public Property savedSearchId() As String
            Get
                Return Me.savedSearchIdField
            End Get
            Set(value As String)
                Me.savedSearchIdField = value
            End Set
        End Property

        ''' <summary>
        ''' Saved-search script id for account searches, written as an attribute when it is set.
        ''' </summary>
        <XmlAttributeAttribute()>
        Public Property savedSearchScriptId() As String
            Get
                Return Me.savedSearchScriptIdField
            End Get
            Set(value As String)
                Me.savedSearchScriptIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Account criteria, with basic account filters, the employee join and custom joins.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),
     SerializableAttribute(),
     DebuggerStepThroughAttribute(),
     DesignerCategoryAttribute("code"),
     XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>
    Public Class AccountSearch
        Inherits SearchRecord

        Private basicField As AccountSearchBasic

        Private userJoinField As EmployeeSearchBasic

        Private customSearchJoinField() As CustomSearchJoin

        Public Property basic() As AccountSearchBasic
            Get
                Return Me.basicField
            End Get
            Set(value As AccountSearchBasic)
                Me.basicField = value
            End Set
        End Property

        Public Property userJoin() As EmployeeSearchBasic
            Get
                Return Me.userJoinField
            End Get
            Set(value As EmployeeSearchBasic)
                Me.userJoinField = value
            End Set
        End Property

        <XmlElementAttribute("customSearchJoin")>
        Public Property customSearchJoin() As CustomSearchJoin()
            Get
                Return Me.customSearchJoinField
            End Get
            Set(value As CustomSearchJoin())
                Me.customSearchJoinField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Account result columns, in the same layout as AccountSearch but with RowBasic types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),
     SerializableAttribute(),
     DebuggerStepThroughAttribute(),
     DesignerCategoryAttribute("code"),
     XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>
    Public Class AccountSearchRow
        Inherits SearchRow

        Private basicField As AccountSearchRowBasic

        Private userJoinField As EmployeeSearchRowBasic

        Private customSearchJoinField() As CustomSearchRowBasic

        Public Property basic() As AccountSearchRowBasic
            Get
                Return Me.basicField
            End Get
            Set(value As AccountSearchRowBasic)
                Me.basicField = value
            End Set
        End Property

        Public Property userJoin() As EmployeeSearchRowBasic
            Get
                Return Me.userJoinField
            End Get
            Set(value As EmployeeSearchRowBasic)
                Me.userJoinField = value
            End Set
        End Property

        ''' <summary>
        ''' The fixed element name means each CustomSearchRowBasic becomes one sibling element, both
        ''' when written and when read.
        ''' </summary>
        <XmlElementAttribute("customSearchJoin")>
        Public Property customSearchJoin() As CustomSearchRowBasic()
            Get
                Return Me.customSearchJoinField
            End Get
            Set(value As CustomSearchRowBasic())
                Me.customSearchJoinField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Charge variant of the Advanced pattern. Its XmlType namespace is the customers transactions
    ''' namespace, not the lists accounting one, so its elements are qualified differently from the
    ''' classes above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),
     SerializableAttribute(),
     DebuggerStepThroughAttribute(),
     DesignerCategoryAttribute("code"),
     XmlTypeAttribute([Namespace]:="urn:customers_2018_2.transactions.webservices.netsuite.com")>
    Public Class ChargeSearchAdvanced
        Inherits SearchRecord

        ''' <summary>
        ''' Charge criteria, of type ChargeSearch.
        ''' </summary>
        Private criteriaField As ChargeSearch

        ''' <summary>
        ''' Charge columns. ChargeSearchRow has far more join members than the other row classes in
        ''' this file.
        ''' </summary>
        Private columnsField As ChargeSearchRow

        Private savedSearchIdField As String

        Private savedSearchScriptIdField As String

        Public Property criteria() As ChargeSearch
            Get
                Return Me.criteriaField
            End Get
            Set(value As ChargeSearch)
                Me.criteriaField = value
            End Set
        End Property

        Public Property columns() As ChargeSearchRow
            Get
                Return Me.columnsField
            End Get
            Set(value As ChargeSearchRow)
                Me.columnsField = value
            End Set
        End Property

        <XmlAttributeAttribute()>
        Public Property savedSearchId() As String
            Get
                Return Me.savedSearchIdField
            End Get
            Set(value As String)
                Me.savedSearchIdField = value
            End Set
        End Property

        <XmlAttributeAttribute()>
        Public Property savedSearchScriptId() As String
            Get
                Return Me.savedSearchScriptIdField
            End Get
            Set(value As String)
                Me.savedSearchScriptIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Result columns for charges, with joins to billing, customer, item, job, time and transaction
    ''' records. Each join that is set adds that related record's columns to every result row.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),
     SerializableAttribute(),
     DebuggerStepThroughAttribute(),
     DesignerCategoryAttribute("code"),
     XmlTypeAttribute([Namespace]:="urn:customers_2018_2.transactions.webservices.netsuite.com")>
    Public Class ChargeSearchRow
        Inherits SearchRow

        ''' <summary>
        ''' Columns from the charge's own fields.
        ''' </summary>
        Private basicField As ChargeSearchRowBasic

        ''' <summary>
        ''' Columns from the related billing account.
        ''' </summary>
        Private billingAccountJoinField As BillingAccountSearchRowBasic

        ''' <summary>
        ''' Columns from the related billing schedule.
        ''' </summary>
        Private billingScheduleJoinField As BillingScheduleSearchRowBasic

        ''' <summary>
        ''' chargeEmployeeJoin and userJoin are both EmployeeSearchRowBasic. They are told apart
        ''' only by their element names, so they must not be swapped.
        ''' </summary>
        Private chargeEmployeeJoinField As EmployeeSearchRowBasic

        ''' <summary>
        ''' Columns from the related customer.
        ''' </summary>
        Private customerJoinField As CustomerSearchRowBasic

        ''' <summary>
        ''' invoiceJoin, salesOrderJoin and transactionJoin all share TransactionSearchRowBasic. The
        ''' property name is the only marker of which related transaction the columns describe.
        ''' </summary>
        Private invoiceJoinField As TransactionSearchRowBasic

        ''' <summary>
        ''' Columns from the related item.
        ''' </summary>
        Private itemJoinField As ItemSearchRowBasic

        ''' <summary>
        ''' Columns from the related job, of type JobSearchRowBasic.
        ''' </summary>
        Private jobJoinField As JobSearchRowBasic

        Private salesOrderJoinField As TransactionSearchRowBasic

        ''' <summary>
        ''' Columns from the related time entry, of type TimeBillSearchRowBasic.
        ''' </summary>
        Private timeJoinField As TimeBillSearchRowBasic

        Private transactionJoinField As TransactionSearchRowBasic

        Private userJoinField As EmployeeSearchRowBasic

        ''' <summary>
        ''' Custom join columns, serialized as repeated customSearchJoin elements.
        ''' </summary>
        Private customSearchJoinField() As CustomSearchRowBasic

        Public Property basic() As ChargeSearchRowBasic
            Get
                Return Me.basicField
            End Get
            Set(value As ChargeSearchRowBasic)
                Me.basicField = value
            End Set
        End Property

        Public Property billingAccountJoin() As BillingAccountSearchRowBasic
            Get
                Return Me.billingAccountJoinField
            End Get
            Set(value As BillingAccountSearchRowBasic)
                Me.billingAccountJoinField = value
            End Set
        End Property

        Public Property billingScheduleJoin() As BillingScheduleSearchRowBasic
            Get
                Return Me.billingScheduleJoinField
            End Get
            Set(value As BillingScheduleSearchRowBasic)
                Me.billingScheduleJoinField = value
            End Set
        End Property

        Public Property chargeEmployeeJoin() As EmployeeSearchRowBasic
            Get
                Return Me.chargeEmployeeJoinField
            End Get
            Set(value As EmployeeSearchRowBasic)
                Me.chargeEmployeeJoinField = value
            End Set
        End Property

        Public Property customerJoin() As CustomerSearchRowBasic
            Get
                Return Me.customerJoinField
            End Get
            Set(value As CustomerSearchRowBasic)
                Me.customerJoinField = value
            End Set
        End Property

        ''' <summary>
        ''' Holds the same type as salesOrderJoin and transactionJoin. Assigning a row object to the
        ''' wrong one of the three still compiles but sends it under the wrong element.
        ''' </summary>
        Public Property invoiceJoin() As TransactionSearchRowBasic
            Get
                Return Me.invoiceJoinField
            End Get
            Set(value As TransactionSearchRowBasic)
                Me.invoiceJoinField = value
            End Set
        End Property

        Public Property itemJoin() As ItemSearchRowBasic
            Get
                Return Me.itemJoinField
            End Get
            Set(value As ItemSearchRowBasic)
                Me.itemJoinField = value
            End Set
        End Property

        Public Property jobJoin() As JobSearchRowBasic
            Get
                Return Me.jobJoinField
            End Get
            Set(value As JobSearchRowBasic)
                Me.jobJoinField = value
            End Set
        End Property

        Public Property salesOrderJoin() As TransactionSearchRowBasic
            Get
                Return Me.salesOrderJoinField
            End Get
            Set(value As TransactionSearchRowBasic)
                Me.salesOrderJoinField = value
            End Set
        End Property

        Public Property timeJoin() As TimeBillSearchRowBasic
            Get
                Return Me.timeJoinField
            End Get
            Set(value As TimeBillSearchRowBasic)
                Me.timeJoinField = value
            End Set
        End Property

        Public Property transactionJoin() As TransactionSearchRowBasic
            Get
                Return Me.transactionJoinField
            End Get
            Set(value As TransactionSearchRowBasic)
                Me.transactionJoinField = value
            End Set
        End Property

        ''' <summary>
        ''' The second employee join. It is kept separate from chargeEmployeeJoin, so both can be
        ''' requested at once.
        ''' </summary>
        Public Property userJoin() As EmployeeSearchRowBasic
            Get
                Return Me.userJoinField
            End Get
            Set(value As EmployeeSearchRowBasic)
                Me.userJoinField = value
            End Set
        End Property

        <XmlElementAttribute("customSearchJoin")>
        Public Property customSearchJoin() As CustomSearchRowBasic()
            Get
                Return Me.customSearchJoinField
            End Get
            Set(value As CustomSearchRowBasic())
                Me.customSearchJoinField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Resource allocation variant of the Advanced pattern, in the scheduling activities namespace.
    ''' It has the same criteria, columns and saved-search layout as the other Advanced classes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),
     SerializableAttribute(),
     DebuggerStepThroughAttribute(),
     DesignerCategoryAttribute("code"),
     XmlTypeAttribute([Namespace]:="urn:scheduling_2018_2.activities.webservices.netsuite.com")>
    Public Class ResourceAllocationSearchAdvanced
        Inherits SearchRecord

        ''' <summary>
        ''' Resource allocation criteria, of type ResourceAllocationSearch.
        ''' </summary>
        Private criteriaField As ResourceAllocationSearch

        ''' <summary>
        ''' Resource allocation columns, of type ResourceAllocationSearchRow.
        ''' </summary>
        Private columnsField As ResourceAllocationSearchRow

        Private savedSearchIdField As String

        Private savedSearchScriptIdField As String

        Public Property criteria() As ResourceAllocationSearch
            Get
                Return Me.criteriaField
            End Get
            Set(value As ResourceAllocationSearch)
                Me.criteriaField = value
            End Set
        End Property

        Public Property columns() As ResourceAllocationSearchRow
            Get
                Return Me.columnsField
            End Get
            Set(value As ResourceAllocationSearchRow)
                Me.columnsField = value
            End Set
        End Property

        ''' <summary>
        ''' Attribute-mapped saved-search id. It is left out of the XML when Nothing.
        ''' </summary>
        <XmlAttributeAttribute()>
        Public Property savedSearchId() As String
            Get
                Return Me.savedSearchIdField
            End Get
            Set(value As String)
                Me.savedSearchIdField = value
            End Set
        End Property

        ''' <summary>
        ''' Attribute-mapped saved-search script id. Like every setter here, it stores the value as
        ''' given, without trimming or checking.
        ''' </summary>
        <XmlAttributeAttribute()>
        Public Property savedSearchScriptId() As String
            Get
                Return Me.savedSearchScriptIdField
            End Get
            Set(value As String)
                Me.savedSearchScriptIdField = value
            End Set
        End Property
    End Class

End Namespace
