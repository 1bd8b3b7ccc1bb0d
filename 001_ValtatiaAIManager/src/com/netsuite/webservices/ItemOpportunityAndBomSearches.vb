' Defines the XML request shapes used to describe record searches. The five basic criteria classes
' cover expense categories, inventory detail, item revisions, sales tax items and
' bill-of-materials revision components, and they hold nothing but typed criterion objects. Three
' advanced wrappers, for opportunities, BOM revisions and BOMs, each pair a criteria object with a
' columns object and two saved-search attributes. The opportunity and BOM revision criteria
' objects in turn hold one basic set for the record itself, one set per joined record type, and a
' list of custom joins. Callers fill in only the criteria they need, because XmlSerializer leaves
' out any property that is still Nothing. No member has logic or shared state beyond its own
' backing field, so properties can be set in any order.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.netsuite.webservices
    
    ''' <summary>
    ''' XmlTypeAttribute takes the XML type name from the class name and sets the namespace to the
    ''' common platform URN given here, so renaming the class or editing that URN changes what
    ''' XmlSerializer writes and accepts. SerializableAttribute lets formatters copy the private
    ''' fields. DebuggerStepThroughAttribute makes step-into skip these accessors.
    ''' DesignerCategoryAttribute opens the file in code view instead of a designer. Inheriting
    ''' SearchRecordBasic lets an instance be passed wherever that base type is expected.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Public Class ExpenseCategorySearchBasic
        Inherits SearchRecordBasic
        
        ''' <summary>
        ''' Starts as Nothing, like every other field in this class. A criterion left Nothing
        ''' produces no element, so the request carries no filter on that field.
        ''' </summary>
        Private accountField As SearchMultiSelectField
        
        Private descriptionField As SearchStringField
        
        ''' <summary>
        ''' This multi-select criterion and the string criterion below are independent ways to
        ''' filter on external ID. Nothing in this class stops a caller from setting both, and
        ''' whatever is set is sent as is.
        ''' </summary>
        Private externalIdField As SearchMultiSelectField
        
        ''' <summary>
        ''' Typed SearchStringField, not SearchMultiSelectField, so a value meant for externalId
        ''' cannot be assigned here without changing its type.
        ''' </summary>
        Private externalIdStringField As SearchStringField
        
        ''' <summary>
        ''' This is paired with internalIdNumber below, in the same way externalId is paired with
        ''' externalIdString. The two are stored and serialized separately.
        ''' </summary>
        Private internalIdField As SearchMultiSelectField
        
        ''' <summary>
        ''' Typed SearchLongField, so it takes a numeric criterion object, while internalId takes a
        ''' multi-select one.
        ''' </summary>
        Private internalIdNumberField As SearchLongField
        
        ''' <summary>
        ''' Boolean criterion. Leaving it Nothing adds no filter at all, which is not the same as
        ''' setting it to a false criterion.
        ''' </summary>
        Private isInactiveField As SearchBooleanField
        
        Private nameField As SearchStringField
        
        ''' <summary>
        ''' Boolean criterion of the same type as isInactive. Each of the two is serialized under
        ''' its own property name.
        ''' </summary>
        Private rateRequiredField As SearchBooleanField
        
        ''' <summary>
        ''' Multi-select criterion, like account and internalId. These three are separate objects
        ''' even though they share a type.
        ''' </summary>
        Private subsidiaryField As SearchMultiSelectField
        
        ''' <summary>
        ''' Held by reference. The setter stores the caller's array itself, so later edits to that
        ''' array change what gets serialized.
        ''' </summary>
        Private customFieldListField() As SearchCustomField
        
        '''<remarks/>
        Public Property account() As SearchMultiSelectField
            Get
                ' Returns the stored object itself, not a copy, so changes made through the
                ' returned reference show up in this search.
                Return Me.accountField
            End Get
            Set
                ' No validation. Nothing is accepted and simply drops the element from the XML
                ' output.
                Me.accountField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property description() As SearchStringField
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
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
        Public Property rateRequired() As SearchBooleanField
            Get
                Return Me.rateRequiredField
            End Get
            Set
                Me.rateRequiredField = value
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
        <System.Xml.Serialization.XmlArrayItemAttribute("customField", [Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com", IsNullable:=false)>  _
        Public Property customFieldList() As SearchCustomField()
            Get
                ' XmlArrayItemAttribute makes this a wrapper element named customFieldList that
                ' holds one customField element per entry. Those entries go in the core URN, not
                ' this class's common URN. A Nothing array omits the wrapper, and an empty array
                ' writes an empty wrapper. Because IsNullable is false, a Nothing entry writes no
                ' element rather than a nil one.
                Return Me.customFieldListField
            End Get
            Set
                ' Stores the array without copying or checking it. An empty array is kept as is
                ' and still produces the empty wrapper described above.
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
    Public Class InventoryDetailSearchBasic
        Inherits SearchRecordBasic
        
        ''' <summary>
        ''' Each backing field maps to exactly one public property. Binary formatters take their
        ''' names from these fields, while XML names come from the properties, so renaming only one
        ''' side changes only one of the two formats.
        ''' </summary>
        Private binNumberField As SearchMultiSelectField
        
        Private externalIdField As SearchMultiSelectField
        
        ''' <summary>
        ''' Independent of externalIdField above, as in the other basic classes. Both can be sent in
        ''' one request.
        ''' </summary>
        Private externalIdStringField As SearchStringField
        
        Private internalIdField As SearchMultiSelectField
        
        Private internalIdNumberField As SearchLongField
        
        Private inventoryNumberField As SearchMultiSelectField
        
        ''' <summary>
        ''' Typed SearchDoubleField, unlike the SearchLongField used for internalIdNumber, so the
        ''' two numeric criteria are not interchangeable in code.
        ''' </summary>
        Private quantityField As SearchDoubleField
        
        '''<remarks/>
        Public Property binNumber() As SearchMultiSelectField
            Get
                ' The XML element name is the property name, binNumber, so renaming this property
                ' changes the element the server receives.
                Return Me.binNumberField
            End Get
            Set
                ' Replaces any earlier criterion outright. There is no merging with a previously
                ' assigned value.
                Me.binNumberField = value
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
        Public Property inventoryNumber() As SearchMultiSelectField
            Get
                Return Me.inventoryNumberField
            End Get
            Set
                Me.inventoryNumberField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property quantity() As SearchDoubleField
            Get
                ' Returns the stored reference. Reading the property while it is still Nothing
                ' yields Nothing and does not create an empty criterion.
                Return Me.quantityField
            End Get
            Set
                ' Setting Nothing here removes the quantity filter from the next serialization.
                Me.quantityField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Public Class ItemRevisionSearchBasic
        Inherits SearchRecordBasic
        
        ''' <summary>
        ''' effectiveDate and obsoleteDate are separate date criteria. Nothing in this class checks
        ''' that they form a consistent range, so any pair the caller sets is sent unchanged.
        ''' </summary>
        Private effectiveDateField As SearchDateField
        
        Private externalIdField As SearchMultiSelectField
        
        Private externalIdStringField As SearchStringField
        
        Private internalIdField As SearchMultiSelectField
        
        Private internalIdNumberField As SearchLongField
        
        ''' <summary>
        ''' Multi-select criterion on the related item. It is a different object from internalId
        ''' even though both use the same type.
        ''' </summary>
        Private itemField As SearchMultiSelectField
        
        Private nameField As SearchStringField
        
        ''' <summary>
        ''' Second date criterion of the pair that starts with effectiveDateField. Either one can be
        ''' set without the other.
        ''' </summary>
        Private obsoleteDateField As SearchDateField
        
        '''<remarks/>
        Public Property effectiveDate() As SearchDateField
            Get
                ' A Nothing result here means no effective-date filter was set on this object.
                Return Me.effectiveDateField
            End Get
            Set
                ' Stored by reference. Mutating the assigned SearchDateField afterwards changes
                ' this search too.
                Me.effectiveDateField = value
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
                ' The element name is item, taken from the property, so a rename changes the XML.
                Return Me.itemField
            End Get
            Set
                Me.itemField = value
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
        Public Property obsoleteDate() As SearchDateField
            Get
                ' Returns the stored reference, or Nothing when no obsolete-date filter was set.
                Return Me.obsoleteDateField
            End Get
            Set
                Me.obsoleteDateField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Public Class SalesTaxItemSearchBasic
        Inherits SearchRecordBasic
        
        ''' <summary>
        ''' Same layout as the other basic classes, but without a custom field list. Custom-field
        ''' criteria for this record therefore have no place on this class.
        ''' </summary>
        Private descriptionField As SearchStringField
        
        Private externalIdField As SearchMultiSelectField
        
        Private externalIdStringField As SearchStringField
        
        Private internalIdField As SearchMultiSelectField
        
        Private internalIdNumberField As SearchLongField
        
        Private isInactiveField As SearchBooleanField
        
        ''' <summary>
        ''' itemId and name are both string criteria but are held and serialized separately. Setting
        ''' one does not fill in the other.
        ''' </summary>
        Private itemIdField As SearchStringField
        
        ''' <summary>
        ''' Independent of itemIdField. The server receives whichever of the two is non-Nothing.
        ''' </summary>
        Private nameField As SearchStringField
        
        ''' <summary>
        ''' Multi-select criterion. It is the only field in this class whose type is not also used
        ''' for a string or boolean filter.
        ''' </summary>
        Private taxTypeField As SearchMultiSelectField
        
        '''<remarks/>
        Public Property description() As SearchStringField
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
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
        Public Property isInactive() As SearchBooleanField
            Get
                Return Me.isInactiveField
            End Get
            Set
                Me.isInactiveField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property itemId() As SearchStringField
            Get
                ' Element name itemId. It is distinct from name even though both carry a
                ' SearchStringField.
                Return Me.itemIdField
            End Get
            Set
                Me.itemIdField = value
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
        Public Property taxType() As SearchMultiSelectField
            Get
                ' Returns the stored reference unchanged.
                Return Me.taxTypeField
            End Get
            Set
                ' Plain assignment. No check ties taxType to any other criterion here.
                Me.taxTypeField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sales_2018_2.transactions.webservices.netsuite.com")>  _
    Public Class OpportunitySearchAdvanced
        Inherits SearchRecord
        
        ''' <summary>
        ''' This wrapper sits in the sales transactions URN, not the common URN of the basic
        ''' classes. It inherits SearchRecord, not SearchRecordBasic. The criteria object holds the
        ''' filters, and columns is a separate object typed OpportunitySearchRow.
        ''' </summary>
        Private criteriaField As OpportunitySearch
        
        ''' <summary>
        ''' Independent of criteria. Either one can be Nothing, in which case its element is left
        ''' out of the request.
        ''' </summary>
        Private columnsField As OpportunitySearchRow
        
        ''' <summary>
        ''' XmlAttributeAttribute on the property writes this as an attribute of the wrapper
        ''' element, not as a child element. A Nothing string omits the attribute.
        ''' </summary>
        Private savedSearchIdField As String
        
        ''' <summary>
        ''' Also written as an attribute. It is independent of savedSearchId, and this class does
        ''' not enforce that only one of the two is set.
        ''' </summary>
        Private savedSearchScriptIdField As String
        
        '''<remarks/>
        Public Property criteria() As OpportunitySearch
            Get
                ' Returns the stored OpportunitySearch, whose basic and join properties hold the
                ' actual filters.
                Return Me.criteriaField
            End Get
            Set
                ' Replaces the whole criteria object. Any criteria set on a previous instance no
                ' longer apply.
                Me.criteriaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property columns() As OpportunitySearchRow
            Get
                ' Returns the stored row object, or Nothing if no columns were chosen.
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
                ' Returns the raw string. No trimming or parsing is done here.
                Return Me.savedSearchIdField
            End Get
            Set
                ' Any string, including an empty one, is stored and serialized as given. Only
                ' Nothing drops the attribute.
                Me.savedSearchIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property savedSearchScriptId() As String
            Get
                ' Returns the raw string assigned to savedSearchScriptId.
                Return Me.savedSearchScriptIdField
            End Get
            Set
                ' Stored without checks, like savedSearchId.
                Me.savedSearchScriptIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sales_2018_2.transactions.webservices.netsuite.com")>  _
    Public Class OpportunitySearch
        Inherits SearchRecord
        
        ''' <summary>
        ''' Filters on the opportunity record itself go here. Every other field in this class
        ''' filters on a joined record type, using that type's own basic criteria class.
        ''' </summary>
        Private basicField As OpportunitySearchBasic
        
        ''' <summary>
        ''' actualJoin, estimateJoin and orderJoin all use TransactionSearchBasic. In XML only the
        ''' element name tells them apart, so criteria assigned to the wrong property filter the
        ''' wrong joined transaction, and no error is raised.
        ''' </summary>
        Private actualJoinField As TransactionSearchBasic
        
        ''' <summary>
        ''' Join criteria typed PhoneCallSearchBasic. The property name chooses the XML element, and
        ''' the type chooses which criteria can be set.
        ''' </summary>
        Private callJoinField As PhoneCallSearchBasic
        
        Private customerJoinField As CustomerSearchBasic
        
        ''' <summary>
        ''' The property name and type differ here. The join is named decisionMakerJoin, but its
        ''' criteria are those of ContactSearchBasic.
        ''' </summary>
        Private decisionMakerJoinField As ContactSearchBasic
        
        ''' <summary>
        ''' Second of the three TransactionSearchBasic joins. It is kept apart from actualJoin and
        ''' orderJoin only by its element name.
        ''' </summary>
        Private estimateJoinField As TransactionSearchBasic
        
        Private eventJoinField As CalendarEventSearchBasic
        
        ''' <summary>
        ''' Join criteria typed FileSearchBasic. Leaving it Nothing means no file join is sent.
        ''' </summary>
        Private fileJoinField As FileSearchBasic
        
        ''' <summary>
        ''' Join criteria typed ItemSearchBasic. This is a separate object from any item criterion
        ''' inside basic.
        ''' </summary>
        Private itemJoinField As ItemSearchBasic
        
        ''' <summary>
        ''' Named leadSourceJoin but typed CampaignSearchBasic, so the criteria available here are
        ''' those of the campaign basic class.
        ''' </summary>
        Private leadSourceJoinField As CampaignSearchBasic
        
        Private messagesJoinField As MessageSearchBasic
        
        ''' <summary>
        ''' Third TransactionSearchBasic join. A single instance assigned to two of these properties
        ''' would be serialized once under each name.
        ''' </summary>
        Private orderJoinField As TransactionSearchBasic
        
        ''' <summary>
        ''' Join criteria typed OriginatingLeadSearchBasic. It is independent of the customer join
        ''' above.
        ''' </summary>
        Private originatingLeadJoinField As OriginatingLeadSearchBasic
        
        Private partnerJoinField As PartnerSearchBasic
        
        ''' <summary>
        ''' Named salesRepJoin but typed EmployeeSearchBasic. Look up the available criteria on that
        ''' class.
        ''' </summary>
        Private salesRepJoinField As EmployeeSearchBasic
        
        Private taskJoinField As TaskSearchBasic
        
        ''' <summary>
        ''' Join criteria typed NoteSearchBasic. It is the last fixed join before the open-ended
        ''' custom join list.
        ''' </summary>
        Private userNotesJoinField As NoteSearchBasic
        
        ''' <summary>
        ''' Stored by reference. The setter keeps the caller's array rather than copying it.
        ''' </summary>
        Private customSearchJoinField() As CustomSearchJoin
        
        '''<remarks/>
        Public Property basic() As OpportunitySearchBasic
            Get
                ' Returns the stored OpportunitySearchBasic. Nothing means no filter is applied on
                ' the opportunity's own fields.
                Return Me.basicField
            End Get
            Set
                ' Replaces the opportunity's own criteria without touching any join.
                Me.basicField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property actualJoin() As TransactionSearchBasic
            Get
                Return Me.actualJoinField
            End Get
            Set
                Me.actualJoinField = value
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
        Public Property customerJoin() As CustomerSearchBasic
            Get
                Return Me.customerJoinField
            End Get
            Set
                Me.customerJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property decisionMakerJoin() As ContactSearchBasic
            Get
                Return Me.decisionMakerJoinField
            End Get
            Set
                Me.decisionMakerJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property estimateJoin() As TransactionSearchBasic
            Get
                Return Me.estimateJoinField
            End Get
            Set
                Me.estimateJoinField = value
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
        Public Property fileJoin() As FileSearchBasic
            Get
                Return Me.fileJoinField
            End Get
            Set
                Me.fileJoinField = value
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
        Public Property leadSourceJoin() As CampaignSearchBasic
            Get
                Return Me.leadSourceJoinField
            End Get
            Set
                Me.leadSourceJoinField = value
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
        Public Property orderJoin() As TransactionSearchBasic
            Get
                Return Me.orderJoinField
            End Get
            Set
                Me.orderJoinField = value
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
        Public Property partnerJoin() As PartnerSearchBasic
            Get
                Return Me.partnerJoinField
            End Get
            Set
                Me.partnerJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property salesRepJoin() As EmployeeSearchBasic
            Get
                Return Me.salesRepJoinField
            End Get
            Set
                Me.salesRepJoinField = value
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
                ' XmlElementAttribute with this name flattens the array. Each entry becomes its
                ' own customSearchJoin element directly inside the parent, with no wrapper. As a
                ' result, Nothing and an empty array both write nothing.
                Return Me.customSearchJoinField
            End Get
            Set
                ' No copy and no check. A Nothing entry inside the array is passed on to the
                ' serializer as is.
                Me.customSearchJoinField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>  _
    Public Class BomRevisionSearchAdvanced
        Inherits SearchRecord
        
        ''' <summary>
        ''' This wrapper sits in the accounting lists URN. Its criteria type is BomRevisionSearch,
        ''' defined below, and its columns type is BomRevisionSearchRow.
        ''' </summary>
        Private criteriaField As BomRevisionSearch
        
        ''' <summary>
        ''' Independent of criteria. Left Nothing, it produces no columns element.
        ''' </summary>
        Private columnsField As BomRevisionSearchRow
        
        ''' <summary>
        ''' Written as an attribute because of XmlAttributeAttribute. A Nothing string omits it.
        ''' </summary>
        Private savedSearchIdField As String
        
        ''' <summary>
        ''' Separate attribute from savedSearchId. Nothing here checks whether one or both are set.
        ''' </summary>
        Private savedSearchScriptIdField As String
        
        '''<remarks/>
        Public Property criteria() As BomRevisionSearch
            Get
                ' Returns the BomRevisionSearch whose basic and join properties carry the filters.
                Return Me.criteriaField
            End Get
            Set
                Me.criteriaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property columns() As BomRevisionSearchRow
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
                ' Returns the raw string as assigned.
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
                ' Stored without validation. An empty string is still written as an attribute.
                Me.savedSearchScriptIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>  _
    Public Class BomRevisionSearch
        Inherits SearchRecord
        
        ''' <summary>
        ''' Filters on the BOM revision itself go here. The remaining fields hold criteria for
        ''' records joined to it.
        ''' </summary>
        Private basicField As BomRevisionSearchBasic
        
        ''' <summary>
        ''' Named billOfMaterialsJoin but typed BomSearchBasic. The element name comes from the
        ''' property and the available criteria from the type.
        ''' </summary>
        Private billOfMaterialsJoinField As BomSearchBasic
        
        ''' <summary>
        ''' Typed BomRevisionComponentSearchBasic, which is defined in this file. Its fields are the
        ''' criteria that can be used for this join.
        ''' </summary>
        Private componentJoinField As BomRevisionComponentSearchBasic
        
        ''' <summary>
        ''' Join criteria typed TransactionSearchBasic. It is the same type as the opportunity
        ''' transaction joins, but here it is the only one.
        ''' </summary>
        Private transactionJoinField As TransactionSearchBasic
        
        ''' <summary>
        ''' Serialized as flat repeated customSearchJoin elements, the same way as in
        ''' OpportunitySearch.
        ''' </summary>
        Private customSearchJoinField() As CustomSearchJoin
        
        '''<remarks/>
        Public Property basic() As BomRevisionSearchBasic
            Get
                ' Returns the stored revision criteria, or Nothing when none were set.
                Return Me.basicField
            End Get
            Set
                Me.basicField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property billOfMaterialsJoin() As BomSearchBasic
            Get
                ' Returns the stored BomSearchBasic. Nothing means no bill-of-materials join is
                ' sent.
                Return Me.billOfMaterialsJoinField
            End Get
            Set
                Me.billOfMaterialsJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property componentJoin() As BomRevisionComponentSearchBasic
            Get
                ' Returns the component criteria object itself, so edits to it after reading
                ' affect this search.
                Return Me.componentJoinField
            End Get
            Set
                Me.componentJoinField = value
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
        <System.Xml.Serialization.XmlElementAttribute("customSearchJoin")>  _
        Public Property customSearchJoin() As CustomSearchJoin()
            Get
                ' Returns the caller's array itself, not a copy.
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
    Public Class BomRevisionComponentSearchBasic
        Inherits SearchRecordBasic
        
        ''' <summary>
        ''' Only internalId and internalIdNumber identify rows in this class. Unlike the other basic
        ''' classes here, it has no external ID criteria.
        ''' </summary>
        Private bomQuantityField As SearchDoubleField
        
        ''' <summary>
        ''' Multi-select criterion on the revision a component belongs to. It is separate from any
        ''' revision criteria on the parent BomRevisionSearch.
        ''' </summary>
        Private bomRevisionField As SearchMultiSelectField
        
        ''' <summary>
        ''' Typed SearchDoubleField, like bomQuantity, quantity and weight. These four are separate
        ''' numeric criteria.
        ''' </summary>
        Private componentYieldField As SearchDoubleField
        
        ''' <summary>
        ''' String criterion. It is independent of itemSubtype and units, which share its type.
        ''' </summary>
        Private descriptionField As SearchStringField
        
        ''' <summary>
        ''' Multi-select ID criterion. It is paired with internalIdNumber below, as in the other
        ''' basic classes.
        ''' </summary>
        Private internalIdField As SearchMultiSelectField
        
        Private internalIdNumberField As SearchLongField
        
        ''' <summary>
        ''' Multi-select criterion on the component item. It is distinct from itemType, which shares
        ''' its type.
        ''' </summary>
        Private itemField As SearchMultiSelectField
        
        ''' <summary>
        ''' This is the only SearchEnumMultiSelectField in this file. Its criterion object is of a
        ''' different type from the SearchMultiSelectField used by itemType, so the two cannot be
        ''' swapped.
        ''' </summary>
        Private itemSourceField As SearchEnumMultiSelectField
        
        ''' <summary>
        ''' String criterion. It is paired with the multi-select itemType below but stored and
        ''' serialized on its own.
        ''' </summary>
        Private itemSubtypeField As SearchStringField
        
        ''' <summary>
        ''' Multi-select criterion. Setting it does not set itemSubtype.
        ''' </summary>
        Private itemTypeField As SearchMultiSelectField
        
        ''' <summary>
        ''' Typed SearchLongField, the same type as internalIdNumber. The two are still separate
        ''' elements.
        ''' </summary>
        Private lineIdField As SearchLongField
        
        ''' <summary>
        ''' A different element from bomQuantity even though both are SearchDoubleField criteria.
        ''' </summary>
        Private quantityField As SearchDoubleField
        
        ''' <summary>
        ''' String criterion. It is not tied to any numeric field here.
        ''' </summary>
        Private unitsField As SearchStringField
        
        ''' <summary>
        ''' Last of the four SearchDoubleField criteria in this class.
        ''' </summary>
        Private weightField As SearchDoubleField
        
        '''<remarks/>
        Public Property bomQuantity() As SearchDoubleField
            Get
                ' Returns the stored reference, or Nothing when no bomQuantity filter is set.
                Return Me.bomQuantityField
            End Get
            Set
                Me.bomQuantityField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property bomRevision() As SearchMultiSelectField
            Get
                Return Me.bomRevisionField
            End Get
            Set
                Me.bomRevisionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property componentYield() As SearchDoubleField
            Get
                Return Me.componentYieldField
            End Get
            Set
                Me.componentYieldField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property description() As SearchStringField
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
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
        Public Property itemSource() As SearchEnumMultiSelectField
            Get
                ' Returns the enum-based criterion object itself, not a copy.
                Return Me.itemSourceField
            End Get
            Set
                Me.itemSourceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property itemSubtype() As SearchStringField
            Get
                Return Me.itemSubtypeField
            End Get
            Set
                Me.itemSubtypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property itemType() As SearchMultiSelectField
            Get
                Return Me.itemTypeField
            End Get
            Set
                Me.itemTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property lineId() As SearchLongField
            Get
                ' Returns the stored SearchLongField unchanged.
                Return Me.lineIdField
            End Get
            Set
                Me.lineIdField = value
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
        Public Property units() As SearchStringField
            Get
                Return Me.unitsField
            End Get
            Set
                Me.unitsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property weight() As SearchDoubleField
            Get
                ' Returns the stored reference for weight.
                Return Me.weightField
            End Get
            Set
                ' Plain assignment. Setting Nothing drops the weight filter from the XML.
                Me.weightField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>  _
    Public Class BomSearchAdvanced
        Inherits SearchRecord
        
        ''' <summary>
        ''' This wrapper sits in the accounting lists URN. It has the same four-member shape as the
        ''' other two advanced wrappers, with BomSearch as criteria and BomSearchRow as columns.
        ''' </summary>
        Private criteriaField As BomSearch
        
        ''' <summary>
        ''' Independent of criteria. Either can be Nothing and is then left out.
        ''' </summary>
        Private columnsField As BomSearchRow
        
        ''' <summary>
        ''' Written as an XML attribute. A Nothing string omits it.
        ''' </summary>
        Private savedSearchIdField As String
        
        ''' <summary>
        ''' A second, independent attribute. This class does not enforce setting only one of the
        ''' two.
        ''' </summary>
        Private savedSearchScriptIdField As String
        
        '''<remarks/>
        Public Property criteria() As BomSearch
            Get
                ' Returns the stored BomSearch reference.
                Return Me.criteriaField
            End Get
            Set
                Me.criteriaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property columns() As BomSearchRow
            Get
                ' Returns the stored BomSearchRow, or Nothing when no columns were chosen.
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
                ' Returns the raw attribute string.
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
                ' Returns the raw attribute string.
                Return Me.savedSearchScriptIdField
            End Get
            Set
                ' Stored as given. Only Nothing drops the attribute from the request.
                Me.savedSearchScriptIdField = value
            End Set
        End Property
    End Class
End Namespace
