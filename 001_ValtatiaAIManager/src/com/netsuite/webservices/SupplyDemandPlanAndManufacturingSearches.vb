' Defines data holders for the search operations of a web service: criteria, result columns and
' advanced-search wrappers for calendar events, item supply plans, item demand plans,
' manufacturing operation tasks and manufacturing routings. Each criteria class derives from
' SearchRecord and holds a basic filter block plus join blocks typed with other records'
' SearchBasic classes. Each row class derives from SearchRow and mirrors those joins with
' SearchRowBasic types that describe returned columns. An advanced class pairs one criteria object
' with one row object and adds saved-search attributes. No property runs logic; XmlSerializer
' walks the public properties to write a request or fill an object from a response, and Option
' Strict Off allows implicit narrowing conversions and late binding.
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
    ''' Holds the result columns of a calendar event search. basic carries the event's own columns,
    ''' and each Join property carries columns from a related record, typed with that record's
    ''' row-basic class. XmlSerializer uses the public read/write properties and the implicit
    ''' parameterless constructor. Adding a constructor that takes parameters without keeping a
    ''' parameterless one would stop deserialization. SerializableAttribute covers binary
    ''' formatters, which copy the private fields instead. The XmlType namespace is the one the type
    ''' name is written under, so it must stay as the service expects.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:scheduling_2018_2.activities.webservices.netsuite.com")>  _
    Public Class CalendarEventSearchRow
        Inherits SearchRow
        
        ''' <summary>
        ''' Stays Nothing until a caller or the deserializer sets it; no default object is created,
        ''' so code reading columns must check for Nothing first.
        ''' </summary>
        Private basicField As CalendarEventSearchRowBasic
        
        ''' <summary>
        ''' Attendee columns use the general entity row-basic type, while attendeeContactJoin and
        ''' attendeeCustomerJoin use contact and customer types; each is its own element, so setting
        ''' one leaves the others untouched.
        ''' </summary>
        Private attendeeJoinField As EntitySearchRowBasic
        
        Private attendeeContactJoinField As ContactSearchRowBasic
        
        Private attendeeCustomerJoinField As CustomerSearchRowBasic
        
        ''' <summary>
        ''' The element name comes from the property name caseJoin, not from
        ''' SupportCaseSearchRowBasic, so renaming the property changes what is written and read on
        ''' the wire.
        ''' </summary>
        Private caseJoinField As SupportCaseSearchRowBasic
        
        Private fileJoinField As FileSearchRowBasic
        
        Private opportunityJoinField As OpportunitySearchRowBasic
        
        Private originatingLeadJoinField As OriginatingLeadSearchRowBasic
        
        ''' <summary>
        ''' Typed TimeBillSearchRowBasic under the name timeJoin; as with every join here, the
        ''' property name decides the element name and the type decides which columns it can hold.
        ''' </summary>
        Private timeJoinField As TimeBillSearchRowBasic
        
        Private transactionJoinField As TransactionSearchRowBasic
        
        ''' <summary>
        ''' The user join reuses EmployeeSearchRowBasic, as every row class in this file does for
        ''' userJoin, so a change to that type affects all of them at once.
        ''' </summary>
        Private userJoinField As EmployeeSearchRowBasic
        
        Private userNotesJoinField As NoteSearchRowBasic
        
        ''' <summary>
        ''' Array of custom joins; unlike the single join fields, it can carry several blocks, one
        ''' per array item.
        ''' </summary>
        Private customSearchJoinField() As CustomSearchRowBasic
        
        '''<remarks/>
        Public Property basic() As CalendarEventSearchRowBasic
            Get
                ' Returns the stored reference itself, so changes made through the returned object
                ' show up in this row without calling the setter.
                Return Me.basicField
            End Get
            Set
                ' Stores whatever is passed, Nothing included, with no check; assigning Nothing
                ' removes the basic element from serialized output.
                Me.basicField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property attendeeJoin() As EntitySearchRowBasic
            Get
                Return Me.attendeeJoinField
            End Get
            Set
                ' Removing either accessor of a property like this one would make XmlSerializer
                ' skip it, because it only handles public properties it can both read and write.
                Me.attendeeJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property attendeeContactJoin() As ContactSearchRowBasic
            Get
                Return Me.attendeeContactJoinField
            End Get
            Set
                Me.attendeeContactJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property attendeeCustomerJoin() As CustomerSearchRowBasic
            Get
                Return Me.attendeeCustomerJoinField
            End Get
            Set
                Me.attendeeCustomerJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property caseJoin() As SupportCaseSearchRowBasic
            Get
                Return Me.caseJoinField
            End Get
            Set
                Me.caseJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property fileJoin() As FileSearchRowBasic
            Get
                Return Me.fileJoinField
            End Get
            Set
                Me.fileJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property opportunityJoin() As OpportunitySearchRowBasic
            Get
                Return Me.opportunityJoinField
            End Get
            Set
                Me.opportunityJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property originatingLeadJoin() As OriginatingLeadSearchRowBasic
            Get
                Return Me.originatingLeadJoinField
            End Get
            Set
                Me.originatingLeadJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property timeJoin() As TimeBillSearchRowBasic
            Get
                Return Me.timeJoinField
            End Get
            Set
                Me.timeJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property transactionJoin() As TransactionSearchRowBasic
            Get
                Return Me.transactionJoinField
            End Get
            Set
                Me.transactionJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property userJoin() As EmployeeSearchRowBasic
            Get
                Return Me.userJoinField
            End Get
            Set
                Me.userJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property userNotesJoin() As NoteSearchRowBasic
            Get
                Return Me.userNotesJoinField
            End Get
            Set
                Me.userNotesJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("customSearchJoin")>  _
        Public Property customSearchJoin() As CustomSearchRowBasic()
            Get
                ' Returns the array itself, not a copy; replacing an item through the result
                ' changes this row directly.
                Return Me.customSearchJoinField
            End Get
            Set
                ' Because of the XmlElement attribute, each item is written as a separate
                ' customSearchJoin sibling element with no wrapper element; Nothing and an empty
                ' array both write no elements at all.
                Me.customSearchJoinField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:demandplanning_2018_2.transactions.webservices.netsuite.com")>  _
    Public Class ItemSupplyPlanSearchAdvanced
        Inherits SearchRecord
        
        ''' <summary>
        ''' Filter side of the advanced search; together with columnsField it says both which item
        ''' supply plans match and which column blocks come back.
        ''' </summary>
        Private criteriaField As ItemSupplyPlanSearch
        
        ''' <summary>
        ''' Holds one row instance, not a list of results; its non-null join and basic blocks are
        ''' what get serialized as the columns section.
        ''' </summary>
        Private columnsField As ItemSupplyPlanSearchRow
        
        ''' <summary>
        ''' Written as an XML attribute on the search element rather than as a child element,
        ''' because of XmlAttribute on its property; Nothing omits the attribute.
        ''' </summary>
        Private savedSearchIdField As String
        
        ''' <summary>
        ''' Second way of naming a saved search, by script id; both attributes are plain independent
        ''' strings and nothing here stops a caller from setting both or neither.
        ''' </summary>
        Private savedSearchScriptIdField As String
        
        '''<remarks/>
        Public Property criteria() As ItemSupplyPlanSearch
            Get
                Return Me.criteriaField
            End Get
            Set
                Me.criteriaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property columns() As ItemSupplyPlanSearchRow
            Get
                Return Me.columnsField
            End Get
            Set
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
                ' No trimming or format check happens here; the string is written as the attribute
                ' value exactly as stored.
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
                Me.savedSearchScriptIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:demandplanning_2018_2.transactions.webservices.netsuite.com")>  _
    Public Class ItemSupplyPlanSearch
        Inherits SearchRecord
        
        ''' <summary>
        ''' basic filters the supply plan itself, while itemJoin, locationJoin and userJoin filter
        ''' related item, location and employee records through their own SearchBasic types.
        ''' </summary>
        Private basicField As ItemSupplyPlanSearchBasic
        
        Private itemJoinField As ItemSearchBasic
        
        Private locationJoinField As LocationSearchBasic
        
        Private userJoinField As EmployeeSearchBasic
        
        ''' <summary>
        ''' Criteria classes use CustomSearchJoin for custom joins, while row classes use
        ''' CustomSearchRowBasic; the two sides are separate types and cannot be swapped.
        ''' </summary>
        Private customSearchJoinField() As CustomSearchJoin
        
        '''<remarks/>
        Public Property basic() As ItemSupplyPlanSearchBasic
            Get
                Return Me.basicField
            End Get
            Set
                ' Assigning Nothing drops the basic filter element, leaving only join filters, if
                ' any, in the request.
                Me.basicField = value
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
        Public Property locationJoin() As LocationSearchBasic
            Get
                Return Me.locationJoinField
            End Get
            Set
                Me.locationJoinField = value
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
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Public Class ItemSupplyPlanSearchBasic
        Inherits SearchRecordBasic
        
        ''' <summary>
        ''' Basic filter block for item supply plans, typed in the common platform namespace rather
        ''' than the demand planning namespace of its parent search. Each field's search-field class
        ''' fixes what kind of value it can carry; unset fields stay Nothing and are not sent.
        ''' </summary>
        Private externalIdField As SearchMultiSelectField
        
        ''' <summary>
        ''' Filters external id as text, beside the multi-select externalId above; the two are
        ''' separate elements, and either or both may be filled.
        ''' </summary>
        Private externalIdStringField As SearchStringField
        
        Private internalIdField As SearchMultiSelectField
        
        ''' <summary>
        ''' Internal id as a long search field, beside the multi-select internalId; which form
        ''' reaches the service depends only on which property is non-null.
        ''' </summary>
        Private internalIdNumberField As SearchLongField
        
        Private itemField As SearchMultiSelectField
        
        Private lastModifiedDateField As SearchDateField
        
        Private locationField As SearchMultiSelectField
        
        Private memoField As SearchStringField
        
        ''' <summary>
        ''' The only boolean filter in this block; a SearchBooleanField is a reference, so Nothing
        ''' means no filter rather than false.
        ''' </summary>
        Private orderCreatedField As SearchBooleanField
        
        Private orderDateField As SearchDateField
        
        Private orderTypeField As SearchMultiSelectField
        
        ''' <summary>
        ''' Quantity is a double search field, so fractional amounts can be given, unlike the
        ''' long-typed internal id filter.
        ''' </summary>
        Private quantityField As SearchDoubleField
        
        Private receiptDateField As SearchDateField
        
        Private subsidiaryField As SearchMultiSelectField
        
        Private unitsField As SearchMultiSelectField
        
        ''' <summary>
        ''' Custom field filters; the XmlArrayItem attribute on its property decides how the list is
        ''' laid out in XML.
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
        Public Property item() As SearchMultiSelectField
            Get
                Return Me.itemField
            End Get
            Set
                ' Like every setter in this block, it stores the reference without copying, so
                ' later changes to the same SearchMultiSelectField object still reach this filter.
                Me.itemField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property lastModifiedDate() As SearchDateField
            Get
                Return Me.lastModifiedDateField
            End Get
            Set
                Me.lastModifiedDateField = value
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
        Public Property orderCreated() As SearchBooleanField
            Get
                Return Me.orderCreatedField
            End Get
            Set
                Me.orderCreatedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property orderDate() As SearchDateField
            Get
                Return Me.orderDateField
            End Get
            Set
                Me.orderDateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property orderType() As SearchMultiSelectField
            Get
                Return Me.orderTypeField
            End Get
            Set
                Me.orderTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property quantity() As SearchDoubleField
            Get
                Return Me.quantityField
            End Get
            Set
                Me.quantityField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property receiptDate() As SearchDateField
            Get
                Return Me.receiptDateField
            End Get
            Set
                Me.receiptDateField = value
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
        Public Property units() As SearchMultiSelectField
            Get
                Return Me.unitsField
            End Get
            Set
                Me.unitsField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("customField", [Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com", IsNullable:=false)>  _
        Public Property customFieldList() As SearchCustomField()
            Get
                ' The XmlArrayItem attribute gives a customFieldList wrapper element holding one
                ' customField element per item, in the core platform namespace; IsNullable false
                ' means null items are skipped, not written with xsi:nil.
                Return Me.customFieldListField
            End Get
            Set
                ' Unlike customSearchJoin, Nothing here drops the whole wrapper, while an empty
                ' array still writes an empty customFieldList element.
                Me.customFieldListField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:demandplanning_2018_2.transactions.webservices.netsuite.com")>  _
    Public Class ItemSupplyPlanSearchRow
        Inherits SearchRow
        
        ''' <summary>
        ''' Column side of the item supply plan search; its joins match ItemSupplyPlanSearch one for
        ''' one, with row-basic types in place of search-basic types, so criteria and columns share
        ''' element names.
        ''' </summary>
        Private basicField As ItemSupplyPlanSearchRowBasic
        
        Private itemJoinField As ItemSearchRowBasic
        
        Private locationJoinField As LocationSearchRowBasic
        
        Private userJoinField As EmployeeSearchRowBasic
        
        ''' <summary>
        ''' Custom join columns; written as repeated customSearchJoin elements like the other row
        ''' classes here.
        ''' </summary>
        Private customSearchJoinField() As CustomSearchRowBasic
        
        '''<remarks/>
        Public Property basic() As ItemSupplyPlanSearchRowBasic
            Get
                Return Me.basicField
            End Get
            Set
                Me.basicField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property itemJoin() As ItemSearchRowBasic
            Get
                Return Me.itemJoinField
            End Get
            Set
                Me.itemJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property locationJoin() As LocationSearchRowBasic
            Get
                Return Me.locationJoinField
            End Get
            Set
                Me.locationJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property userJoin() As EmployeeSearchRowBasic
            Get
                Return Me.userJoinField
            End Get
            Set
                Me.userJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("customSearchJoin")>  _
        Public Property customSearchJoin() As CustomSearchRowBasic()
            Get
                Return Me.customSearchJoinField
            End Get
            Set
                Me.customSearchJoinField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:demandplanning_2018_2.transactions.webservices.netsuite.com")>  _
    Public Class ItemDemandPlanSearchAdvanced
        Inherits SearchRecord
        
        ''' <summary>
        ''' Same shape as ItemSupplyPlanSearchAdvanced, applied to item demand plans; criteria and
        ''' columns may each be Nothing, and then that element is left out.
        ''' </summary>
        Private criteriaField As ItemDemandPlanSearch
        
        Private columnsField As ItemDemandPlanSearchRow
        
        ''' <summary>
        ''' Saved search id, written as an attribute; Nothing leaves the attribute off.
        ''' </summary>
        Private savedSearchIdField As String
        
        Private savedSearchScriptIdField As String
        
        '''<remarks/>
        Public Property criteria() As ItemDemandPlanSearch
            Get
                Return Me.criteriaField
            End Get
            Set
                Me.criteriaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property columns() As ItemDemandPlanSearchRow
            Get
                Return Me.columnsField
            End Get
            Set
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
                Me.savedSearchScriptIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:demandplanning_2018_2.transactions.webservices.netsuite.com")>  _
    Public Class ItemDemandPlanSearch
        Inherits SearchRecord
        
        ''' <summary>
        ''' basic filters the demand plan itself; the joins reach related item, alternate source
        ''' item, location and employee records.
        ''' </summary>
        Private basicField As ItemDemandPlanSearchBasic
        
        Private itemJoinField As ItemSearchBasic
        
        ''' <summary>
        ''' Shares ItemSearchBasic with itemJoin; the two are told apart only by element name, so
        ''' which join a filter applies to depends on the property it is stored in.
        ''' </summary>
        Private lastAlternateSourceItemJoinField As ItemSearchBasic
        
        Private locationJoinField As LocationSearchBasic
        
        Private userJoinField As EmployeeSearchBasic
        
        ''' <summary>
        ''' Custom joins for the demand plan criteria, written as repeated customSearchJoin
        ''' elements.
        ''' </summary>
        Private customSearchJoinField() As CustomSearchJoin
        
        '''<remarks/>
        Public Property basic() As ItemDemandPlanSearchBasic
            Get
                Return Me.basicField
            End Get
            Set
                Me.basicField = value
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
        Public Property lastAlternateSourceItemJoin() As ItemSearchBasic
            Get
                Return Me.lastAlternateSourceItemJoinField
            End Get
            Set
                Me.lastAlternateSourceItemJoinField = value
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
        Public Property userJoin() As EmployeeSearchBasic
            Get
                Return Me.userJoinField
            End Get
            Set
                Me.userJoinField = value
            End Set
        End Property
        
        '''<remarks/>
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
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Public Class ItemDemandPlanSearchBasic
        Inherits SearchRecordBasic
        
        ''' <summary>
        ''' Basic filter block for item demand plans, again in the common platform namespace; it has
        ''' more fields than the supply plan block, covering demand dates, durations and projection
        ''' settings.
        ''' </summary>
        Private alternateSourceItemField As SearchMultiSelectField
        
        ''' <summary>
        ''' Duration filtered as a long, so only whole numbers can be expressed through this field.
        ''' </summary>
        Private analysisDurationField As SearchLongField
        
        ''' <summary>
        ''' Date filter on demand date; like the other SearchDateField members, Nothing means the
        ''' date is not filtered.
        ''' </summary>
        Private demandDateField As SearchDateField
        
        Private externalIdField As SearchMultiSelectField
        
        Private externalIdStringField As SearchStringField
        
        Private internalIdField As SearchMultiSelectField
        
        Private internalIdNumberField As SearchLongField
        
        Private itemField As SearchMultiSelectField
        
        Private lastModifiedDateField As SearchDateField
        
        Private locationField As SearchMultiSelectField
        
        Private memoField As SearchStringField
        
        ''' <summary>
        ''' Long field like analysisDuration; the two are independent filters and setting one does
        ''' not constrain the other.
        ''' </summary>
        Private projectionDurationField As SearchLongField
        
        ''' <summary>
        ''' Multi-select filter, in contrast to projectionMethod below, which uses the enum
        ''' multi-select type.
        ''' </summary>
        Private projectionIntervalField As SearchMultiSelectField
        
        ''' <summary>
        ''' Only field in this block typed SearchEnumMultiSelectField, so its values are given
        ''' through that type rather than through SearchMultiSelectField like its neighbours.
        ''' </summary>
        Private projectionMethodField As SearchEnumMultiSelectField
        
        ''' <summary>
        ''' Date filter on projection start date, separate from demandDate; both may be set in one
        ''' search.
        ''' </summary>
        Private projectionStartDateField As SearchDateField
        
        ''' <summary>
        ''' Quantity filtered as a double, the same as in the supply plan block.
        ''' </summary>
        Private quantityField As SearchDoubleField
        
        Private subsidiaryField As SearchMultiSelectField
        
        Private unitsField As SearchMultiSelectField
        
        ''' <summary>
        ''' Custom field filters with the same XmlArrayItem layout as the supply plan block.
        ''' </summary>
        Private customFieldListField() As SearchCustomField
        
        '''<remarks/>
        Public Property alternateSourceItem() As SearchMultiSelectField
            Get
                Return Me.alternateSourceItemField
            End Get
            Set
                Me.alternateSourceItemField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property analysisDuration() As SearchLongField
            Get
                Return Me.analysisDurationField
            End Get
            Set
                Me.analysisDurationField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property demandDate() As SearchDateField
            Get
                Return Me.demandDateField
            End Get
            Set
                Me.demandDateField = value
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
        Public Property item() As SearchMultiSelectField
            Get
                Return Me.itemField
            End Get
            Set
                Me.itemField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property lastModifiedDate() As SearchDateField
            Get
                Return Me.lastModifiedDateField
            End Get
            Set
                Me.lastModifiedDateField = value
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
        Public Property projectionDuration() As SearchLongField
            Get
                Return Me.projectionDurationField
            End Get
            Set
                Me.projectionDurationField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property projectionInterval() As SearchMultiSelectField
            Get
                Return Me.projectionIntervalField
            End Get
            Set
                Me.projectionIntervalField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property projectionMethod() As SearchEnumMultiSelectField
            Get
                Return Me.projectionMethodField
            End Get
            Set
                Me.projectionMethodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property projectionStartDate() As SearchDateField
            Get
                Return Me.projectionStartDateField
            End Get
            Set
                Me.projectionStartDateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property quantity() As SearchDoubleField
            Get
                Return Me.quantityField
            End Get
            Set
                Me.quantityField = value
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
        Public Property units() As SearchMultiSelectField
            Get
                Return Me.unitsField
            End Get
            Set
                Me.unitsField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("customField", [Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com", IsNullable:=false)>  _
        Public Property customFieldList() As SearchCustomField()
            Get
                ' Returns the stored array as is; Nothing here and Nothing in the field are the
                ' same state.
                Return Me.customFieldListField
            End Get
            Set
                ' Nothing removes the customFieldList wrapper; an empty array keeps an empty
                ' wrapper element in the output.
                Me.customFieldListField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:supplychain_2018_2.lists.webservices.netsuite.com")>  _
    Public Class ManufacturingOperationTaskSearchAdvanced
        Inherits SearchRecord
        
        ''' <summary>
        ''' Advanced search for manufacturing operation tasks, typed in the supply chain lists
        ''' namespace, unlike the demand planning classes above.
        ''' </summary>
        Private criteriaField As ManufacturingOperationTaskSearch
        
        ''' <summary>
        ''' Column template for the task search, one row object whose filled blocks are serialized
        ''' as the columns section.
        ''' </summary>
        Private columnsField As ManufacturingOperationTaskSearchRow
        
        ''' <summary>
        ''' Saved search id, written as an XML attribute rather than as an element.
        ''' </summary>
        Private savedSearchIdField As String
        
        Private savedSearchScriptIdField As String
        
        '''<remarks/>
        Public Property criteria() As ManufacturingOperationTaskSearch
            Get
                Return Me.criteriaField
            End Get
            Set
                Me.criteriaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property columns() As ManufacturingOperationTaskSearchRow
            Get
                Return Me.columnsField
            End Get
            Set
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
                Me.savedSearchScriptIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:supplychain_2018_2.lists.webservices.netsuite.com")>  _
    Public Class ManufacturingOperationTaskSearch
        Inherits SearchRecord
        
        ''' <summary>
        ''' basic filters the operation task itself, with joins to a predecessor task, an employee
        ''' and a work order transaction.
        ''' </summary>
        Private basicField As ManufacturingOperationTaskSearchBasic
        
        ''' <summary>
        ''' Typed with the same ManufacturingOperationTaskSearchBasic as basic, so predecessor
        ''' filters offer exactly the task's own fields; only the element name separates them.
        ''' </summary>
        Private predecessorJoinField As ManufacturingOperationTaskSearchBasic
        
        Private userJoinField As EmployeeSearchBasic
        
        ''' <summary>
        ''' The work order join uses the general TransactionSearchBasic type; the property name is
        ''' what marks it as the work order join.
        ''' </summary>
        Private workOrderJoinField As TransactionSearchBasic
        
        ''' <summary>
        ''' Custom joins for the task criteria, written as repeated customSearchJoin elements.
        ''' </summary>
        Private customSearchJoinField() As CustomSearchJoin
        
        '''<remarks/>
        Public Property basic() As ManufacturingOperationTaskSearchBasic
            Get
                Return Me.basicField
            End Get
            Set
                Me.basicField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property predecessorJoin() As ManufacturingOperationTaskSearchBasic
            Get
                Return Me.predecessorJoinField
            End Get
            Set
                Me.predecessorJoinField = value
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
        Public Property workOrderJoin() As TransactionSearchBasic
            Get
                Return Me.workOrderJoinField
            End Get
            Set
                Me.workOrderJoinField = value
            End Set
        End Property
        
        '''<remarks/>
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
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:supplychain_2018_2.lists.webservices.netsuite.com")>  _
    Public Class ManufacturingOperationTaskSearchRow
        Inherits SearchRow
        
        ''' <summary>
        ''' Column side of the task search; its joins mirror ManufacturingOperationTaskSearch with
        ''' row-basic types.
        ''' </summary>
        Private basicField As ManufacturingOperationTaskSearchRowBasic
        
        ''' <summary>
        ''' Same row-basic type as basic, so predecessor columns cover the same fields as the task's
        ''' own columns.
        ''' </summary>
        Private predecessorJoinField As ManufacturingOperationTaskSearchRowBasic
        
        Private userJoinField As EmployeeSearchRowBasic
        
        ''' <summary>
        ''' Work order columns use TransactionSearchRowBasic, matching the TransactionSearchBasic
        ''' criteria join.
        ''' </summary>
        Private workOrderJoinField As TransactionSearchRowBasic
        
        Private customSearchJoinField() As CustomSearchRowBasic
        
        '''<remarks/>
        Public Property basic() As ManufacturingOperationTaskSearchRowBasic
            Get
                Return Me.basicField
            End Get
            Set
                Me.basicField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property predecessorJoin() As ManufacturingOperationTaskSearchRowBasic
            Get
                Return Me.predecessorJoinField
            End Get
            Set
                Me.predecessorJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property userJoin() As EmployeeSearchRowBasic
            Get
                Return Me.userJoinField
            End Get
            Set
                Me.userJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property workOrderJoin() As TransactionSearchRowBasic
            Get
                Return Me.workOrderJoinField
            End Get
            Set
                Me.workOrderJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("customSearchJoin")>  _
        Public Property customSearchJoin() As CustomSearchRowBasic()
            Get
                Return Me.customSearchJoinField
            End Get
            Set
                Me.customSearchJoinField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:supplychain_2018_2.lists.webservices.netsuite.com")>  _
    Public Class ManufacturingRoutingSearchAdvanced
        Inherits SearchRecord
        
        ''' <summary>
        ''' Advanced search for manufacturing routings, pairing ManufacturingRoutingSearch criteria
        ''' with ManufacturingRoutingSearchRow columns.
        ''' </summary>
        Private criteriaField As ManufacturingRoutingSearch
        
        Private columnsField As ManufacturingRoutingSearchRow
        
        Private savedSearchIdField As String
        
        ''' <summary>
        ''' Saved search script id; independent of savedSearchId, both written as attributes when
        ''' non-null.
        ''' </summary>
        Private savedSearchScriptIdField As String
        
        '''<remarks/>
        Public Property criteria() As ManufacturingRoutingSearch
            Get
                Return Me.criteriaField
            End Get
            Set
                Me.criteriaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property columns() As ManufacturingRoutingSearchRow
            Get
                Return Me.columnsField
            End Get
            Set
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
                Me.savedSearchScriptIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:supplychain_2018_2.lists.webservices.netsuite.com")>  _
    Public Class ManufacturingRoutingSearch
        Inherits SearchRecord
        
        ''' <summary>
        ''' basic filters the routing itself; five single joins plus the custom join array make this
        ''' the widest criteria class in this file.
        ''' </summary>
        Private basicField As ManufacturingRoutingSearchBasic
        
        Private itemJoinField As ItemSearchBasic
        
        Private locationJoinField As LocationSearchBasic
        
        ''' <summary>
        ''' Joined cost template records are filtered through ManufacturingCostTemplateSearchBasic.
        ''' </summary>
        Private manufacturingCostTemplateJoinField As ManufacturingCostTemplateSearchBasic
        
        ''' <summary>
        ''' Typed EntityGroupSearchBasic under the name manufacturingWorkCenterJoin; since the
        ''' element name comes from the property, the type alone does not say which join is meant.
        ''' </summary>
        Private manufacturingWorkCenterJoinField As EntityGroupSearchBasic
        
        Private userJoinField As EmployeeSearchBasic
        
        Private customSearchJoinField() As CustomSearchJoin
        
        '''<remarks/>
        Public Property basic() As ManufacturingRoutingSearchBasic
            Get
                Return Me.basicField
            End Get
            Set
                Me.basicField = value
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
        Public Property locationJoin() As LocationSearchBasic
            Get
                Return Me.locationJoinField
            End Get
            Set
                Me.locationJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property manufacturingCostTemplateJoin() As ManufacturingCostTemplateSearchBasic
            Get
                Return Me.manufacturingCostTemplateJoinField
            End Get
            Set
                Me.manufacturingCostTemplateJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property manufacturingWorkCenterJoin() As EntityGroupSearchBasic
            Get
                Return Me.manufacturingWorkCenterJoinField
            End Get
            Set
                Me.manufacturingWorkCenterJoinField = value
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
        <System.Xml.Serialization.XmlElementAttribute("customSearchJoin")>  _
        Public Property customSearchJoin() As CustomSearchJoin()
            Get
                ' Returns the stored custom join array itself, not a copy.
                Return Me.customSearchJoinField
            End Get
            Set
                ' Each item becomes its own customSearchJoin element; Nothing or an empty array
                ' writes none.
                Me.customSearchJoinField = value
            End Set
        End Property
    End Class
    
End Namespace
