' Defines data-only classes that the XmlSerializer writes into, and reads from, the search request
' elements of a SOAP web service. They cover criteria for campaigns, billing accounts, originating
' leads and job types, "advanced" wrappers that pair criteria with result columns, and the basic
' field set for job types. Every class holds private backing fields behind plain get/set
' properties with no validation, so whatever a caller assigns is serialized as is. A caller fills
' a basic object with field conditions, places it and any join objects in a search class, and for
' an advanced search puts that search in criteria next to a columns row. The XmlType namespace on
' each class sets the schema namespace of its element, so editing one changes the wire format.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.netsuite.webservices
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:marketing_2018_2.lists.webservices.netsuite.com")>  _
    Public Class CampaignSearch
        Inherits SearchRecord
        
        ''' <summary>
        ''' Holds conditions on the campaign's own fields. Like every field here it starts as
        ''' Nothing, and the XmlSerializer omits members that are Nothing, so an unset condition
        ''' adds no element to the request.
        ''' </summary>
        Private basicField As CampaignSearchBasic
        
        ''' <summary>
        ''' Each join field holds conditions on a related record type and reuses that type's own
        ''' basic class, here the entity basic for campaign recipients. Setting a join adds its
        ''' element next to basic, so the search combines campaign conditions with conditions on the
        ''' joined records.
        ''' </summary>
        Private campaignRecipientJoinField As EntitySearchBasic
        
        Private fileJoinField As FileSearchBasic
        
        Private messagesJoinField As MessageSearchBasic
        
        ''' <summary>
        ''' Typed as OriginatingLeadSearchBasic, the same class OriginatingLeadSearch uses for its
        ''' basic member below. One conditions object shape therefore serves both a direct lead
        ''' search and a join from a campaign search.
        ''' </summary>
        Private originatingLeadJoinField As OriginatingLeadSearchBasic
        
        Private promotionCodeJoinField As PromotionCodeSearchBasic
        
        Private transactionJoinField As TransactionSearchBasic
        
        ''' <summary>
        ''' Typed as the employee basic class, the same type JobTypeSearch uses for its userJoin
        ''' member further down.
        ''' </summary>
        Private userJoinField As EmployeeSearchBasic
        
        Private userNotesJoinField As NoteSearchBasic
        
        ''' <summary>
        ''' Because the property carries XmlElement("customSearchJoin"), the array gets no wrapper
        ''' element. Each item is written as its own repeated customSearchJoin element, in array
        ''' order, and an array left as Nothing writes no elements.
        ''' </summary>
        Private customSearchJoinField() As CustomSearchJoin
        
        '''<remarks/>
        Public Property basic() As CampaignSearchBasic
            Get
                Return Me.basicField
            End Get
            Set
                Me.basicField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property campaignRecipientJoin() As EntitySearchBasic
            Get
                Return Me.campaignRecipientJoinField
            End Get
            Set
                Me.campaignRecipientJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property fileJoin() As FileSearchBasic
            Get
                Return Me.fileJoinField
            End Get
            Set
                Me.fileJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property messagesJoin() As MessageSearchBasic
            Get
                Return Me.messagesJoinField
            End Get
            Set
                Me.messagesJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property originatingLeadJoin() As OriginatingLeadSearchBasic
            Get
                Return Me.originatingLeadJoinField
            End Get
            Set
                Me.originatingLeadJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property promotionCodeJoin() As PromotionCodeSearchBasic
            Get
                Return Me.promotionCodeJoinField
            End Get
            Set
                Me.promotionCodeJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property transactionJoin() As TransactionSearchBasic
            Get
                Return Me.transactionJoinField
            End Get
            Set
                Me.transactionJoinField = value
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
        Public Property userNotesJoin() As NoteSearchBasic
            Get
                Return Me.userNotesJoinField
            End Get
            Set
                Me.userNotesJoinField = value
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:relationships_2018_2.lists.webservices.netsuite.com")>  _
    Public Class BillingAccountSearchAdvanced
        Inherits SearchRecord
        
        ''' <summary>
        ''' Holds the filter conditions of an advanced billing account search. It reuses
        ''' BillingAccountSearch, the same class a plain billing account search would send on its
        ''' own.
        ''' </summary>
        Private criteriaField As BillingAccountSearch
        
        ''' <summary>
        ''' Names the fields the results should carry. It is a row type rather than a search type,
        ''' so it selects output columns instead of filtering records.
        ''' </summary>
        Private columnsField As BillingAccountSearchRow
        
        ''' <summary>
        ''' This and savedSearchScriptId are marked XmlAttribute on their properties, so they are
        ''' written as attributes of the advanced element rather than as child elements, and are
        ''' omitted when Nothing. Nothing in the class checks that they agree with criteria or with
        ''' each other.
        ''' </summary>
        Private savedSearchIdField As String
        
        Private savedSearchScriptIdField As String
        
        '''<remarks/>
        Public Property criteria() As BillingAccountSearch
            Get
                Return Me.criteriaField
            End Get
            Set
                Me.criteriaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property columns() As BillingAccountSearchRow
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:relationships_2018_2.lists.webservices.netsuite.com")>  _
    Public Class BillingAccountSearch
        Inherits SearchRecord
        
        ''' <summary>
        ''' The billing account's own field conditions, qualified in the relationships namespace
        ''' given on the class.
        ''' </summary>
        Private basicField As BillingAccountSearchBasic
        
        ''' <summary>
        ''' The only standard join a billing account search offers here. It reuses the job basic
        ''' class, so job conditions are shaped the same way wherever that type appears.
        ''' </summary>
        Private jobJoinField As JobSearchBasic
        
        ''' <summary>
        ''' Works like the custom join array in CampaignSearch: serialized as repeated
        ''' customSearchJoin elements with no wrapper.
        ''' </summary>
        Private customSearchJoinField() As CustomSearchJoin
        
        '''<remarks/>
        Public Property basic() As BillingAccountSearchBasic
            Get
                Return Me.basicField
            End Get
            Set
                Me.basicField = value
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:relationships_2018_2.lists.webservices.netsuite.com")>  _
    Public Class OriginatingLeadSearch
        Inherits SearchRecord
        
        ''' <summary>
        ''' An originating lead search carries only basic conditions and custom joins, with no
        ''' standard join members.
        ''' </summary>
        Private basicField As OriginatingLeadSearchBasic
        
        Private customSearchJoinField() As CustomSearchJoin
        
        '''<remarks/>
        Public Property basic() As OriginatingLeadSearchBasic
            Get
                Return Me.basicField
            End Get
            Set
                Me.basicField = value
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:relationships_2018_2.lists.webservices.netsuite.com")>  _
    Public Class JobTypeSearchAdvanced
        Inherits SearchRecord
        
        ''' <summary>
        ''' Same layout as BillingAccountSearchAdvanced: criteria filters, columns selects output,
        ''' and the two saved search members become attributes. Only the criteria and row types
        ''' differ.
        ''' </summary>
        Private criteriaField As JobTypeSearch
        
        Private columnsField As JobTypeSearchRow
        
        Private savedSearchIdField As String
        
        Private savedSearchScriptIdField As String
        
        '''<remarks/>
        Public Property criteria() As JobTypeSearch
            Get
                Return Me.criteriaField
            End Get
            Set
                Me.criteriaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property columns() As JobTypeSearchRow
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:relationships_2018_2.lists.webservices.netsuite.com")>  _
    Public Class JobTypeSearch
        Inherits SearchRecord
        
        ''' <summary>
        ''' Unlike the other search classes here, JobTypeSearch has no customSearchJoin member. Job
        ''' type criteria can therefore only express basic conditions and a user join.
        ''' </summary>
        Private basicField As JobTypeSearchBasic
        
        ''' <summary>
        ''' Uses the same employee basic class as CampaignSearch.userJoin, so one employee
        ''' conditions object shape fits both.
        ''' </summary>
        Private userJoinField As EmployeeSearchBasic
        
        '''<remarks/>
        Public Property basic() As JobTypeSearchBasic
            Get
                Return Me.basicField
            End Get
            Set
                Me.basicField = value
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
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Public Class JobTypeSearchBasic
        Inherits SearchRecordBasic
        
        ''' <summary>
        ''' This class inherits SearchRecordBasic rather than SearchRecord, and its XmlType uses the
        ''' common platform namespace instead of the relationships one. The external id has two
        ''' members of different field types, a multi-select field and a string field. Which one the
        ''' caller sets decides the kind of condition that is serialized.
        ''' </summary>
        Private externalIdField As SearchMultiSelectField
        
        Private externalIdStringField As SearchStringField
        
        ''' <summary>
        ''' The internal id is also offered twice: as a multi-select field here, and as a
        ''' SearchLongField in internalIdNumber for numeric conditions.
        ''' </summary>
        Private internalIdField As SearchMultiSelectField
        
        Private internalIdNumberField As SearchLongField
        
        ''' <summary>
        ''' A boolean search field, so it is either set as a condition or left as Nothing and
        ''' omitted; an unset value never becomes an implicit false.
        ''' </summary>
        Private isInactiveField As SearchBooleanField
        
        ''' <summary>
        ''' A string search field; its comparison behaviour comes entirely from the
        ''' SearchStringField object assigned.
        ''' </summary>
        Private nameField As SearchStringField
        
        ''' <summary>
        ''' Another multi-select condition, the same field type as externalId and internalId.
        ''' </summary>
        Private parentField As SearchMultiSelectField
        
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
        Public Property parent() As SearchMultiSelectField
            Get
                Return Me.parentField
            End Get
            Set
                ' The setter stores the reference the caller passes without copying it. Later
                ' changes the caller makes to that object still appear when the search is
                ' serialized, and the same applies to every setter in these classes.
                Me.parentField = value
            End Set
        End Property
    End Class
    
End Namespace
