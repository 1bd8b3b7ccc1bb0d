' Defines the XML-serializable data shapes for searching several list records (pricing groups,
' units types, win/loss reasons, vendor categories, terms and sales roles), plus one result-row
' shape for inventory numbers. Each of those six records follows the same path: a Search class
' holds filter criteria in its basic part and an employee join, a SearchRow class picks result
' columns the same way, and a SearchAdvanced class bundles one of each with optional saved-search
' references. The Basic classes carry the individual typed filters. Every member is a plain
' field-backed property with no checks, so the object graph a caller builds is exactly what the
' XML serializer writes, and parts left as Nothing are omitted.
Option Strict Off
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.netsuite.webservices
    
    ''' <summary>
    ''' Result-row shape for inventory-number searches, made of independent column groups; no
    ''' constructor fills them, so a fresh or deserialized row has Nothing in any group not assigned
    ''' or not present in the XML. SerializableAttribute also allows runtime serialization of the
    ''' instance apart from XML, DebuggerStepThroughAttribute makes stepping into these accessors
    ''' pass over them, and DesignerCategoryAttribute keeps the class opening as code instead of in
    ''' a designer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>  _
    Public Class InventoryNumberSearchRow
        Inherits SearchRow
        
        ''' <summary>
        ''' Columns of the inventory-number record itself, written as a child element named basic
        ''' when set.
        ''' </summary>
        Private basicField As InventoryNumberSearchRowBasic
        
        ''' <summary>
        ''' Columns taken from the joined item record; typed as the item row-basic shape, so only
        ''' item columns fit here.
        ''' </summary>
        Private itemJoinField As ItemSearchRowBasic
        
        ''' <summary>
        ''' Columns taken from the joined employee record, using the employee row-basic shape shared
        ''' by every row class here.
        ''' </summary>
        Private userJoinField As EmployeeSearchRowBasic
        
        ''' <summary>
        ''' Any number of custom-search join column groups. Nothing and a zero-length array both
        ''' write no elements, because the property is flattened below.
        ''' </summary>
        Private customSearchJoinField() As CustomSearchRowBasic
        
        Public Property basic() As InventoryNumberSearchRowBasic
            Get
                Return Me.basicField
            End Get
            Set
                Me.basicField = value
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
        
        Public Property userJoin() As EmployeeSearchRowBasic
            Get
                Return Me.userJoinField
            End Get
            Set
                Me.userJoinField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Flattens the array: each entry becomes a sibling element named customSearchJoin with no
        ''' wrapping list element, so an array of two joins yields two consecutive customSearchJoin
        ''' elements directly inside the row.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("customSearchJoin")>  _
        Public Property customSearchJoin() As CustomSearchRowBasic()
            Get
                ' Hands back the very array instance that was stored, so changing an entry through
                ' the result changes what this row will serialize.
                Return Me.customSearchJoinField
            End Get
            Set
                ' VB assigns arrays by reference, so the caller's array is kept, not copied;
                ' editing it after this call still affects the output.
                Me.customSearchJoinField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Complete advanced pricing-group search: criteria narrows which records match, columns
    ''' chooses the returned fields, and the two string attributes can refer to a stored search. The
    ''' class requires none of the four and does not check how they are combined, so any consistency
    ''' rule must be enforced by the code that fills it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>  _
    Public Class PricingGroupSearchAdvanced
        Inherits SearchRecord
        
        ''' <summary>
        ''' Filter side of the request, reusing the same PricingGroupSearch type that can be sent on
        ''' its own as a plain search.
        ''' </summary>
        Private criteriaField As PricingGroupSearch
        
        ''' <summary>
        ''' Column side of the request, naming which pricing-group and employee fields each result
        ''' should carry.
        ''' </summary>
        Private columnsField As PricingGroupSearchRow
        
        ''' <summary>
        ''' Backing field for an XML attribute rather than an element; it stays Nothing until
        ''' assigned, and a Nothing value leaves the attribute off.
        ''' </summary>
        Private savedSearchIdField As String
        
        ''' <summary>
        ''' Second way of referring to a stored search, held separately from the id; assigning one
        ''' never clears the other.
        ''' </summary>
        Private savedSearchScriptIdField As String
        
        Public Property criteria() As PricingGroupSearch
            Get
                Return Me.criteriaField
            End Get
            Set
                Me.criteriaField = value
            End Set
        End Property
        
        Public Property columns() As PricingGroupSearchRow
            Get
                Return Me.columnsField
            End Get
            Set
                Me.columnsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Written as an attribute of the search element itself, so setting it to 42 produces
        ''' savedSearchId="42" beside the criteria and columns child elements.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property savedSearchId() As String
            Get
                ' Returns the raw string; no trimming or format check happens on the way in or
                ' out.
                Return Me.savedSearchIdField
            End Get
            Set
                Me.savedSearchIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Also written as an attribute; if both this and savedSearchId hold values, both
        ''' attributes appear on the same element.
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
    ''' Criteria container for pricing groups, pairing filters on the group's own fields (basic)
    ''' with filters on a joined employee (userJoin). Either part may be Nothing and is then absent
    ''' from the XML, so an empty instance serializes as an element with no children.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>  _
    Public Class PricingGroupSearch
        Inherits SearchRecord
        
        ''' <summary>
        ''' Filters on the pricing group's own fields; see PricingGroupSearchBasic for the available
        ''' criteria.
        ''' </summary>
        Private basicField As PricingGroupSearchBasic
        
        ''' <summary>
        ''' Filters on the related employee, typed with the employee criteria shape, not the row
        ''' shape used in the columns classes.
        ''' </summary>
        Private userJoinField As EmployeeSearchBasic
        
        Public Property basic() As PricingGroupSearchBasic
            Get
                ' Returns the stored object itself, so callers can fill individual filters after
                ' attaching it.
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
    ''' Individual pricing-group filters, each typed by the comparison it supports: multi-select for
    ''' id lists, string for text, long for the numeric id and boolean for the inactive flag. Its
    ''' XML type lives in the common platform namespace, unlike the accounting list classes that
    ''' reference it, so the serializer qualifies its element differently from its parent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Public Class PricingGroupSearchBasic
        Inherits SearchRecordBasic
        
        ''' <summary>
        ''' Matches a set of external ids as a multi-select; externalIdString below takes a text
        ''' criterion instead.
        ''' </summary>
        Private externalIdField As SearchMultiSelectField
        
        Private externalIdStringField As SearchStringField
        
        ''' <summary>
        ''' Internal ids as a multi-select list; internalIdNumber gives a numeric long comparison
        ''' instead.
        ''' </summary>
        Private internalIdField As SearchMultiSelectField
        
        Private internalIdNumberField As SearchLongField
        
        ''' <summary>
        ''' Boolean criterion on the inactive flag; leaving it Nothing writes no element, which is
        ''' not the same as sending a criterion with a false value.
        ''' </summary>
        Private isInactiveField As SearchBooleanField
        
        ''' <summary>
        ''' Text criterion on the pricing group's name.
        ''' </summary>
        Private nameField As SearchStringField
        
        Public Property externalId() As SearchMultiSelectField
            Get
                Return Me.externalIdField
            End Get
            Set
                ' Stores the reference as given; the filter object is shared with the caller, not
                ' copied.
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
    ''' Column selection for pricing-group searches, used as the columns part of
    ''' PricingGroupSearchAdvanced. Its two parts mirror the criteria class: basic lists the group's
    ''' own columns and userJoin the employee columns.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>  _
    Public Class PricingGroupSearchRow
        Inherits SearchRow
        
        ''' <summary>
        ''' The pricing group's own columns, in the row-basic shape rather than the criteria shape.
        ''' </summary>
        Private basicField As PricingGroupSearchRowBasic
        
        ''' <summary>
        ''' Employee columns joined into each result; Nothing means no employee column group is
        ''' written.
        ''' </summary>
        Private userJoinField As EmployeeSearchRowBasic
        
        Public Property basic() As PricingGroupSearchRowBasic
            Get
                Return Me.basicField
            End Get
            Set
                ' Replacing this object swaps the whole column group at once; there is no merge
                ' with a previously stored one.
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
    ''' Advanced search wrapper for units types with the same criteria, columns and two saved-search
    ''' attributes as the pricing-group wrapper. Its criteria and columns are typed to units-type
    ''' classes, so a search built for another record cannot be stored here directly.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>  _
    Public Class UnitsTypeSearchAdvanced
        Inherits SearchRecord
        
        ''' <summary>
        ''' Because Option Strict is Off, assigning a value declared only as the shared SearchRecord
        ''' base compiles and is cast at run time, throwing InvalidCastException if the object is
        ''' another record's search.
        ''' </summary>
        Private criteriaField As UnitsTypeSearch
        
        ''' <summary>
        ''' Column side, typed to UnitsTypeSearchRow; the same late cast applies to values declared
        ''' as the SearchRow base.
        ''' </summary>
        Private columnsField As UnitsTypeSearchRow
        
        ''' <summary>
        ''' Attribute-backed id of a stored search; Nothing omits the attribute.
        ''' </summary>
        Private savedSearchIdField As String
        
        ''' <summary>
        ''' Attribute-backed script id of a stored search, independent of the id above.
        ''' </summary>
        Private savedSearchScriptIdField As String
        
        Public Property criteria() As UnitsTypeSearch
            Get
                Return Me.criteriaField
            End Get
            Set
                Me.criteriaField = value
            End Set
        End Property
        
        Public Property columns() As UnitsTypeSearchRow
            Get
                Return Me.columnsField
            End Get
            Set
                Me.columnsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Appears as an attribute on the units-type advanced element, never as a child element.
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
        ''' Also an attribute; both may be present together, since neither setter touches the other
        ''' field.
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
    ''' Criteria container for units types, with basic for the record's own filters and userJoin for
    ''' employee filters; both are optional and omitted from the XML when Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>  _
    Public Class UnitsTypeSearch
        Inherits SearchRecord
        
        ''' <summary>
        ''' Units-type filters, a wider set than the other Basic classes except the one for terms.
        ''' </summary>
        Private basicField As UnitsTypeSearchBasic
        
        ''' <summary>
        ''' Employee filters joined to the units-type search, same shape as in every other criteria
        ''' class here.
        ''' </summary>
        Private userJoinField As EmployeeSearchBasic
        
        Public Property basic() As UnitsTypeSearchBasic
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
    ''' Twelve units-type filters, including text criteria for names and abbreviations in singular
    ''' and plural forms, a boolean for the base-unit flag and the usual id filters. Like the other
    ''' Basic classes it is qualified by the common platform namespace, not the accounting lists one
    ''' used by its parent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Public Class UnitsTypeSearchBasic
        Inherits SearchRecordBasic
        
        ''' <summary>
        ''' Text criterion on the abbreviation; the plural form has its own separate filter below.
        ''' </summary>
        Private abbreviationField As SearchStringField
        
        ''' <summary>
        ''' Boolean criterion on the base-unit flag; absent from the XML when Nothing.
        ''' </summary>
        Private baseUnitField As SearchBooleanField
        
        ''' <summary>
        ''' Declared with the string search type, so any conversion-rate criterion is passed as a
        ''' SearchStringField rather than a numeric field.
        ''' </summary>
        Private conversionRateField As SearchStringField
        
        ''' <summary>
        ''' External ids as a multi-select list.
        ''' </summary>
        Private externalIdField As SearchMultiSelectField
        
        Private externalIdStringField As SearchStringField
        
        ''' <summary>
        ''' Internal ids as a multi-select list; internalIdNumber offers a long comparison.
        ''' </summary>
        Private internalIdField As SearchMultiSelectField
        
        Private internalIdNumberField As SearchLongField
        
        ''' <summary>
        ''' Backing field spelled isInActive, with a capital A, unlike the isInactive fields in the
        ''' sibling Basic classes.
        ''' </summary>
        Private isInActiveField As SearchBooleanField
        
        Private nameField As SearchStringField
        
        ''' <summary>
        ''' Text criterion on the plural abbreviation, separate from the singular one above.
        ''' </summary>
        Private pluralAbbreviationField As SearchStringField
        
        ''' <summary>
        ''' Text criterion on the plural name.
        ''' </summary>
        Private pluralNameField As SearchStringField
        
        ''' <summary>
        ''' Text criterion on the unit name, distinct from the name filter above.
        ''' </summary>
        Private unitNameField As SearchStringField
        
        Public Property abbreviation() As SearchStringField
            Get
                Return Me.abbreviationField
            End Get
            Set
                Me.abbreviationField = value
            End Set
        End Property
        
        Public Property baseUnit() As SearchBooleanField
            Get
                Return Me.baseUnitField
            End Get
            Set
                Me.baseUnitField = value
            End Set
        End Property
        
        Public Property conversionRate() As SearchStringField
            Get
                Return Me.conversionRateField
            End Get
            Set
                ' No parsing happens here; the string field object is stored exactly as supplied.
                Me.conversionRateField = value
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
        
        ''' <summary>
        ''' VB name lookup ignores case, so code using isInactive still reaches this property, but
        ''' the serializer writes the element with this exact casing, isInActive, and XML names are
        ''' case-sensitive.
        ''' </summary>
        Public Property isInActive() As SearchBooleanField
            Get
                Return Me.isInActiveField
            End Get
            Set
                Me.isInActiveField = value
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
        
        Public Property pluralAbbreviation() As SearchStringField
            Get
                Return Me.pluralAbbreviationField
            End Get
            Set
                Me.pluralAbbreviationField = value
            End Set
        End Property
        
        Public Property pluralName() As SearchStringField
            Get
                Return Me.pluralNameField
            End Get
            Set
                Me.pluralNameField = value
            End Set
        End Property
        
        Public Property unitName() As SearchStringField
            Get
                Return Me.unitNameField
            End Get
            Set
                Me.unitNameField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Column selection for units-type searches, placed in UnitsTypeSearchAdvanced.columns; the
    ''' units-type columns go in basic and the employee columns in userJoin.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>  _
    Public Class UnitsTypeSearchRow
        Inherits SearchRow
        
        ''' <summary>
        ''' Own columns of the units type, in the row-basic shape.
        ''' </summary>
        Private basicField As UnitsTypeSearchRowBasic
        
        ''' <summary>
        ''' Joined employee columns; left Nothing when no employee data is wanted in the results.
        ''' </summary>
        Private userJoinField As EmployeeSearchRowBasic
        
        Public Property basic() As UnitsTypeSearchRowBasic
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
    ''' Advanced search wrapper for win/loss reasons, with the same four parts as the other wrappers
    ''' here: typed criteria, typed columns and two optional saved-search attributes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>  _
    Public Class WinLossReasonSearchAdvanced
        Inherits SearchRecord
        
        ''' <summary>
        ''' Filter side, typed to WinLossReasonSearch.
        ''' </summary>
        Private criteriaField As WinLossReasonSearch
        
        ''' <summary>
        ''' Column side, typed to WinLossReasonSearchRow.
        ''' </summary>
        Private columnsField As WinLossReasonSearchRow
        
        ''' <summary>
        ''' Attribute-backed stored-search id; Nothing omits it.
        ''' </summary>
        Private savedSearchIdField As String
        
        ''' <summary>
        ''' Attribute-backed stored-search script id.
        ''' </summary>
        Private savedSearchScriptIdField As String
        
        Public Property criteria() As WinLossReasonSearch
            Get
                Return Me.criteriaField
            End Get
            Set
                Me.criteriaField = value
            End Set
        End Property
        
        Public Property columns() As WinLossReasonSearchRow
            Get
                Return Me.columnsField
            End Get
            Set
                Me.columnsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Written as an XML attribute on the wrapper element.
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
        ''' Written as an XML attribute too; nothing here makes it exclusive with savedSearchId.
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
    ''' Criteria container for win/loss reasons, with the reason's own filters in basic and employee
    ''' filters in userJoin; both are optional.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>  _
    Public Class WinLossReasonSearch
        Inherits SearchRecord
        
        ''' <summary>
        ''' Reason-level filters; see WinLossReasonSearchBasic.
        ''' </summary>
        Private basicField As WinLossReasonSearchBasic
        
        ''' <summary>
        ''' Employee filters joined to the reason search.
        ''' </summary>
        Private userJoinField As EmployeeSearchBasic
        
        Public Property basic() As WinLossReasonSearchBasic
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
    ''' Win/loss reason filters: the shared id filters, the inactive flag and the name, with the
    ''' same member set as PricingGroupSearchBasic, though the two are separate types and cannot be
    ''' swapped.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Public Class WinLossReasonSearchBasic
        Inherits SearchRecordBasic
        
        ''' <summary>
        ''' External ids as a multi-select list; externalIdString takes a text criterion instead.
        ''' </summary>
        Private externalIdField As SearchMultiSelectField
        
        Private externalIdStringField As SearchStringField
        
        ''' <summary>
        ''' Internal ids as a multi-select list; internalIdNumber compares the id as a long.
        ''' </summary>
        Private internalIdField As SearchMultiSelectField
        
        Private internalIdNumberField As SearchLongField
        
        ''' <summary>
        ''' Boolean criterion on the inactive flag, omitted when Nothing.
        ''' </summary>
        Private isInactiveField As SearchBooleanField
        
        ''' <summary>
        ''' Text criterion on the reason's name.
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
    ''' Column selection for win/loss reason searches, used in WinLossReasonSearchAdvanced.columns.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>  _
    Public Class WinLossReasonSearchRow
        Inherits SearchRow
        
        ''' <summary>
        ''' The reason's own columns.
        ''' </summary>
        Private basicField As WinLossReasonSearchRowBasic
        
        ''' <summary>
        ''' Joined employee columns, absent from the XML when Nothing.
        ''' </summary>
        Private userJoinField As EmployeeSearchRowBasic
        
        Public Property basic() As WinLossReasonSearchRowBasic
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
    ''' Advanced search wrapper for vendor categories with the same typed criteria, typed columns
    ''' and two saved-search attributes as the other wrappers.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>  _
    Public Class VendorCategorySearchAdvanced
        Inherits SearchRecord
        
        ''' <summary>
        ''' Filter side, typed to VendorCategorySearch.
        ''' </summary>
        Private criteriaField As VendorCategorySearch
        
        ''' <summary>
        ''' Column side, typed to VendorCategorySearchRow.
        ''' </summary>
        Private columnsField As VendorCategorySearchRow
        
        ''' <summary>
        ''' Attribute-backed stored-search id.
        ''' </summary>
        Private savedSearchIdField As String
        
        ''' <summary>
        ''' Attribute-backed stored-search script id.
        ''' </summary>
        Private savedSearchScriptIdField As String
        
        Public Property criteria() As VendorCategorySearch
            Get
                Return Me.criteriaField
            End Get
            Set
                Me.criteriaField = value
            End Set
        End Property
        
        Public Property columns() As VendorCategorySearchRow
            Get
                Return Me.columnsField
            End Get
            Set
                Me.columnsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Serialized as an attribute, not a child element.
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
        ''' Serialized as an attribute; both attributes can be written together.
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
    ''' Criteria container for vendor categories; basic holds category filters and userJoin holds
    ''' employee filters, each optional.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>  _
    Public Class VendorCategorySearch
        Inherits SearchRecord
        
        ''' <summary>
        ''' Category-level filters; see VendorCategorySearchBasic.
        ''' </summary>
        Private basicField As VendorCategorySearchBasic
        
        ''' <summary>
        ''' Employee filters joined to the category search.
        ''' </summary>
        Private userJoinField As EmployeeSearchBasic
        
        Public Property basic() As VendorCategorySearchBasic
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
    ''' Vendor-category filters: the same id, inactive and name filters as the simpler Basic classes
    ''' plus one extra boolean, isTaxAgency, for seven in all.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Public Class VendorCategorySearchBasic
        Inherits SearchRecordBasic
        
        ''' <summary>
        ''' External ids as a multi-select list.
        ''' </summary>
        Private externalIdField As SearchMultiSelectField
        
        Private externalIdStringField As SearchStringField
        
        ''' <summary>
        ''' Internal ids as a multi-select list; internalIdNumber compares them as a long.
        ''' </summary>
        Private internalIdField As SearchMultiSelectField
        
        Private internalIdNumberField As SearchLongField
        
        ''' <summary>
        ''' Boolean criterion on the inactive flag.
        ''' </summary>
        Private isInactiveField As SearchBooleanField
        
        ''' <summary>
        ''' Boolean criterion on the tax-agency flag; this filter appears only in this Basic class
        ''' in this file.
        ''' </summary>
        Private isTaxAgencyField As SearchBooleanField
        
        ''' <summary>
        ''' Text criterion on the category name.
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
        
        Public Property isTaxAgency() As SearchBooleanField
            Get
                Return Me.isTaxAgencyField
            End Get
            Set
                ' Stores the criterion object as given; leaving it Nothing means the tax-agency
                ' filter is not written.
                Me.isTaxAgencyField = value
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
    ''' Column selection for vendor-category searches, used in VendorCategorySearchAdvanced.columns.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>  _
    Public Class VendorCategorySearchRow
        Inherits SearchRow
        
        ''' <summary>
        ''' The category's own columns.
        ''' </summary>
        Private basicField As VendorCategorySearchRowBasic
        
        ''' <summary>
        ''' Joined employee columns; Nothing leaves them out.
        ''' </summary>
        Private userJoinField As EmployeeSearchRowBasic
        
        Public Property basic() As VendorCategorySearchRowBasic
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
    ''' Advanced search wrapper for terms, built the same way as the other wrappers: typed criteria,
    ''' typed columns and two saved-search attributes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>  _
    Public Class TermSearchAdvanced
        Inherits SearchRecord
        
        ''' <summary>
        ''' Filter side, typed to TermSearch.
        ''' </summary>
        Private criteriaField As TermSearch
        
        ''' <summary>
        ''' Column side, typed to TermSearchRow.
        ''' </summary>
        Private columnsField As TermSearchRow
        
        ''' <summary>
        ''' Attribute-backed stored-search id.
        ''' </summary>
        Private savedSearchIdField As String
        
        ''' <summary>
        ''' Attribute-backed stored-search script id.
        ''' </summary>
        Private savedSearchScriptIdField As String
        
        Public Property criteria() As TermSearch
            Get
                Return Me.criteriaField
            End Get
            Set
                Me.criteriaField = value
            End Set
        End Property
        
        Public Property columns() As TermSearchRow
            Get
                Return Me.columnsField
            End Get
            Set
                Me.columnsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Serialized as an attribute on the wrapper element.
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
        ''' Serialized as an attribute; independent of savedSearchId.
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
    ''' Criteria container for terms, with term filters in basic and employee filters in userJoin,
    ''' both optional.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>  _
    Public Class TermSearch
        Inherits SearchRecord
        
        ''' <summary>
        ''' Term-level filters; see TermSearchBasic for the largest filter set in this file.
        ''' </summary>
        Private basicField As TermSearchBasic
        
        ''' <summary>
        ''' Employee filters joined to the term search.
        ''' </summary>
        Private userJoinField As EmployeeSearchBasic
        
        Public Property basic() As TermSearchBasic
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
    ''' Term filters, fifteen in all and the widest set in this file. Day counts use long criteria,
    ''' discount percentages use double criteria, and flags use boolean criteria, so a caller must
    ''' build the matching search-field type for each property or the assignment will not compile.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Public Class TermSearchBasic
        Inherits SearchRecordBasic
        
        ''' <summary>
        ''' Boolean criterion on the date-driven flag.
        ''' </summary>
        Private dateDrivenField As SearchBooleanField
        
        ''' <summary>
        ''' Long criterion on the day the discount expires.
        ''' </summary>
        Private dayDiscountExpiresField As SearchLongField
        
        ''' <summary>
        ''' Long criterion on the day of month the net amount is due.
        ''' </summary>
        Private dayOfMonthNetDueField As SearchLongField
        
        ''' <summary>
        ''' Long criterion on the days until expiry.
        ''' </summary>
        Private daysUntilExpiryField As SearchLongField
        
        ''' <summary>
        ''' Long criterion on the days until net due.
        ''' </summary>
        Private daysUntilNetDueField As SearchLongField
        
        ''' <summary>
        ''' Double criterion on the discount percentage, allowing fractional values where the day
        ''' filters above allow only whole numbers.
        ''' </summary>
        Private discountPercentField As SearchDoubleField
        
        ''' <summary>
        ''' Second double criterion, for the date-driven discount percentage, kept separate from
        ''' discountPercent.
        ''' </summary>
        Private discountPercentDateDrivenField As SearchDoubleField
        
        ''' <summary>
        ''' Long criterion on the dueNextMonthIfWithinDays value.
        ''' </summary>
        Private dueNextMonthIfWithinDaysField As SearchLongField
        
        ''' <summary>
        ''' External ids as a multi-select list.
        ''' </summary>
        Private externalIdField As SearchMultiSelectField
        
        Private externalIdStringField As SearchStringField
        
        ''' <summary>
        ''' Internal ids as a multi-select list; internalIdNumber compares them as a long.
        ''' </summary>
        Private internalIdField As SearchMultiSelectField
        
        Private internalIdNumberField As SearchLongField
        
        ''' <summary>
        ''' Boolean criterion on the inactive flag.
        ''' </summary>
        Private isInactiveField As SearchBooleanField
        
        ''' <summary>
        ''' Text criterion on the term name.
        ''' </summary>
        Private nameField As SearchStringField
        
        ''' <summary>
        ''' Boolean criterion on the preferred flag.
        ''' </summary>
        Private preferredField As SearchBooleanField
        
        Public Property dateDriven() As SearchBooleanField
            Get
                Return Me.dateDrivenField
            End Get
            Set
                Me.dateDrivenField = value
            End Set
        End Property
        
        Public Property dayDiscountExpires() As SearchLongField
            Get
                Return Me.dayDiscountExpiresField
            End Get
            Set
                Me.dayDiscountExpiresField = value
            End Set
        End Property
        
        Public Property dayOfMonthNetDue() As SearchLongField
            Get
                Return Me.dayOfMonthNetDueField
            End Get
            Set
                Me.dayOfMonthNetDueField = value
            End Set
        End Property
        
        Public Property daysUntilExpiry() As SearchLongField
            Get
                Return Me.daysUntilExpiryField
            End Get
            Set
                Me.daysUntilExpiryField = value
            End Set
        End Property
        
        Public Property daysUntilNetDue() As SearchLongField
            Get
                Return Me.daysUntilNetDueField
            End Get
            Set
                Me.daysUntilNetDueField = value
            End Set
        End Property
        
        Public Property discountPercent() As SearchDoubleField
            Get
                Return Me.discountPercentField
            End Get
            Set
                ' Any SearchDoubleField is accepted; the range and meaning of the percentage are
                ' left to the field object and the receiver.
                Me.discountPercentField = value
            End Set
        End Property
        
        Public Property discountPercentDateDriven() As SearchDoubleField
            Get
                Return Me.discountPercentDateDrivenField
            End Get
            Set
                Me.discountPercentDateDrivenField = value
            End Set
        End Property
        
        Public Property dueNextMonthIfWithinDays() As SearchLongField
            Get
                Return Me.dueNextMonthIfWithinDaysField
            End Get
            Set
                Me.dueNextMonthIfWithinDaysField = value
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
    ''' Column selection for term searches, used in TermSearchAdvanced.columns.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>  _
    Public Class TermSearchRow
        Inherits SearchRow
        
        ''' <summary>
        ''' The term's own columns.
        ''' </summary>
        Private basicField As TermSearchRowBasic
        
        ''' <summary>
        ''' Joined employee columns; Nothing leaves them out.
        ''' </summary>
        Private userJoinField As EmployeeSearchRowBasic
        
        Public Property basic() As TermSearchRowBasic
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
    ''' Advanced search wrapper for sales roles, the last of the wrappers here and built like the
    ''' others: typed criteria, typed columns and two saved-search attributes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>  _
    Public Class SalesRoleSearchAdvanced
        Inherits SearchRecord
        
        ''' <summary>
        ''' Filter side, typed to SalesRoleSearch.
        ''' </summary>
        Private criteriaField As SalesRoleSearch
        
        ''' <summary>
        ''' Column side, typed to SalesRoleSearchRow.
        ''' </summary>
        Private columnsField As SalesRoleSearchRow
        
        ''' <summary>
        ''' Attribute-backed stored-search id.
        ''' </summary>
        Private savedSearchIdField As String
        
        ''' <summary>
        ''' Attribute-backed stored-search script id.
        ''' </summary>
        Private savedSearchScriptIdField As String
        
        Public Property criteria() As SalesRoleSearch
            Get
                Return Me.criteriaField
            End Get
            Set
                Me.criteriaField = value
            End Set
        End Property
        
        Public Property columns() As SalesRoleSearchRow
            Get
                Return Me.columnsField
            End Get
            Set
                Me.columnsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Serialized as an attribute on the wrapper element.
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
        ''' Serialized as an attribute, written beside savedSearchId when both are set.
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
    ''' Criteria container for sales roles, pairing role filters in basic with employee filters in
    ''' userJoin; each is omitted when Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>  _
    Public Class SalesRoleSearch
        Inherits SearchRecord
        
        ''' <summary>
        ''' Role-level filters; see SalesRoleSearchBasic.
        ''' </summary>
        Private basicField As SalesRoleSearchBasic
        
        ''' <summary>
        ''' Employee filters joined to the role search.
        ''' </summary>
        Private userJoinField As EmployeeSearchBasic
        
        Public Property basic() As SalesRoleSearchBasic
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
    ''' Sales-role filters: the shared id, inactive and name filters plus a text description filter,
    ''' seven in all.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Public Class SalesRoleSearchBasic
        Inherits SearchRecordBasic
        
        ''' <summary>
        ''' Text criterion on the description; this filter appears only in this Basic class in this
        ''' file.
        ''' </summary>
        Private descriptionField As SearchStringField
        
        ''' <summary>
        ''' External ids as a multi-select list.
        ''' </summary>
        Private externalIdField As SearchMultiSelectField
        
        Private externalIdStringField As SearchStringField
        
        ''' <summary>
        ''' Internal ids as a multi-select list; internalIdNumber compares them as a long.
        ''' </summary>
        Private internalIdField As SearchMultiSelectField
        
        Private internalIdNumberField As SearchLongField
        
        ''' <summary>
        ''' Boolean criterion on the inactive flag.
        ''' </summary>
        Private isInactiveField As SearchBooleanField
        
        ''' <summary>
        ''' Text criterion on the role name.
        ''' </summary>
        Private nameField As SearchStringField
        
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
    ''' Column selection for sales-role searches, used in SalesRoleSearchAdvanced.columns; like
    ''' every row class here it has one basic group and one employee join group.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>  _
    Public Class SalesRoleSearchRow
        Inherits SearchRow
        
        ''' <summary>
        ''' The role's own columns.
        ''' </summary>
        Private basicField As SalesRoleSearchRowBasic
        
        ''' <summary>
        ''' Joined employee columns; Nothing leaves them out of the XML.
        ''' </summary>
        Private userJoinField As EmployeeSearchRowBasic
        
        Public Property basic() As SalesRoleSearchRowBasic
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
                ' Replaces the whole employee column group; the previous object is simply dropped,
                ' not merged.
                Me.userJoinField = value
            End Set
        End Property
    End Class
    
End Namespace
