' Defines XML-serializable search criteria for partner and note records: PartnerSearchBasic and
' NoteSearchBasic hold the filter fields for one record each, NoteSearch combines the note filters
' with optional filters on related records, and NoteSearchAdvanced wraps a NoteSearch together
' with result columns and saved-search identifiers. A caller fills a NoteSearchBasic, assigns it
' to NoteSearch.basic, optionally assigns related filters such as a PartnerSearchBasic to
' partnerJoin, and places the NoteSearch in NoteSearchAdvanced.criteria before XmlSerializer
' writes the whole graph. Each property reads or writes only its own backing field, so there is no
' shared state and no required call order. A reference-typed member left as Nothing is omitted
' from the XML, so only the filters a caller sets are sent. Option Strict Off allows implicit
' narrowing conversions and late binding in this file.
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
    ''' The attributes mark the class serializable, make the debugger step over its accessors, and
    ''' put its XML type in the common platform namespace. NoteSearchBasic shares that namespace,
    ''' while NoteSearch and NoteSearchAdvanced use the communication namespace. Moving a class to
    ''' another namespace changes the qualified names the receiving service must match.
    ''' PartnerSearchBasic holds the partner-record filters and joins a note search through
    ''' NoteSearch.partnerJoin.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Public Class PartnerSearchBasic
        Inherits SearchRecordBasic
        
        ''' <summary>
        ''' Each private field backs the public property of the same name without the Field suffix.
        ''' XmlSerializer reads the public properties and ignores private fields, so element names
        ''' come from the properties. A field left as Nothing writes no element and therefore
        ''' applies no filter.
        ''' </summary>
        Private addressField As SearchStringField
        
        Private addresseeField As SearchStringField
        
        Private addressLabelField As SearchStringField
        
        Private addressPhoneField As SearchStringField
        
        ''' <summary>
        ''' SearchBooleanField members carry yes/no filters on a flag, unlike the text and selection
        ''' filters around them. The flag value and its operator live inside the assigned object,
        ''' not in this class.
        ''' </summary>
        Private assignTasksField As SearchBooleanField
        
        Private attentionField As SearchStringField
        
        Private billAddressField As SearchStringField
        
        ''' <summary>
        ''' SearchMultiSelectField members, such as category, class, department, location and
        ''' subsidiary, match against a set of selected references rather than against text.
        ''' </summary>
        Private categoryField As SearchMultiSelectField
        
        Private cityField As SearchStringField
        
        Private classField As SearchMultiSelectField
        
        Private commentsField As SearchStringField
        
        Private commissionPlanField As SearchMultiSelectField
        
        ''' <summary>
        ''' SearchEnumMultiSelectField is used where the allowed values form an enumeration. Country
        ''' therefore matches on a list of enum values, while city, county, state and zipCode match
        ''' as plain strings.
        ''' </summary>
        Private countryField As SearchEnumMultiSelectField
        
        Private countyField As SearchStringField
        
        ''' <summary>
        ''' dateCreated and lastModifiedDate are the only SearchDateField members of this class.
        ''' </summary>
        Private dateCreatedField As SearchDateField
        
        Private defaultTaxRegField As SearchMultiSelectField
        
        Private defaultTaxRegTextField As SearchStringField
        
        Private departmentField As SearchMultiSelectField
        
        Private eligibleForCommissionField As SearchBooleanField
        
        Private emailField As SearchStringField
        
        Private emailPreferenceField As SearchEnumMultiSelectField
        
        Private entityIdField As SearchStringField
        
        ''' <summary>
        ''' externalId and externalIdString search on the same name with different filter types: the
        ''' multi-select form matches a list of values and the string form matches text. Each is
        ''' serialized independently, so setting both sends both filters.
        ''' </summary>
        Private externalIdField As SearchMultiSelectField
        
        Private externalIdStringField As SearchStringField
        
        Private faxField As SearchStringField
        
        Private firstNameField As SearchStringField
        
        Private giveAccessField As SearchBooleanField
        
        Private globalSubscriptionStatusField As SearchEnumMultiSelectField
        
        Private groupField As SearchMultiSelectField
        
        Private hasDuplicatesField As SearchBooleanField
        
        Private imageField As SearchStringField
        
        ''' <summary>
        ''' internalId and internalIdNumber follow the same split. internalId matches a set of
        ''' references, and internalIdNumber compares a Long value through SearchLongField.
        ''' </summary>
        Private internalIdField As SearchMultiSelectField
        
        Private internalIdNumberField As SearchLongField
        
        Private isDefaultBillingField As SearchBooleanField
        
        Private isDefaultShippingField As SearchBooleanField
        
        Private isInactiveField As SearchBooleanField
        
        Private isPersonField As SearchBooleanField
        
        Private languageField As SearchEnumMultiSelectField
        
        Private lastModifiedDateField As SearchDateField
        
        Private lastNameField As SearchStringField
        
        Private levelField As SearchEnumMultiSelectField
        
        Private locationField As SearchMultiSelectField
        
        Private middleNameField As SearchStringField
        
        Private otherRelationshipsField As SearchEnumMultiSelectField
        
        Private parentField As SearchMultiSelectField
        
        Private partnerCodeField As SearchStringField
        
        Private permissionField As SearchEnumMultiSelectField
        
        Private phoneField As SearchStringField
        
        Private phoneticNameField As SearchStringField
        
        Private promoCodeField As SearchMultiSelectField
        
        Private salutationField As SearchStringField
        
        Private shipAddressField As SearchStringField
        
        Private stateField As SearchStringField
        
        Private subsidiaryField As SearchMultiSelectField
        
        Private titleField As SearchStringField
        
        Private uRLField As SearchStringField
        
        Private zipCodeField As SearchStringField
        
        ''' <summary>
        ''' customFieldList is an array, so it can carry any number of custom-field criteria in one
        ''' search. Its XML shape comes from the attribute on the customFieldList property.
        ''' </summary>
        Private customFieldListField() As SearchCustomField
        
        Public Property address() As SearchStringField
            Get
                Return Me.addressField
            End Get
            Set
                ' The setter does no validation. Assigning Nothing removes the address filter from
                ' the next serialization.
                Me.addressField = value
            End Set
        End Property
        
        Public Property addressee() As SearchStringField
            Get
                Return Me.addresseeField
            End Get
            Set
                Me.addresseeField = value
            End Set
        End Property
        
        Public Property addressLabel() As SearchStringField
            Get
                Return Me.addressLabelField
            End Get
            Set
                Me.addressLabelField = value
            End Set
        End Property
        
        Public Property addressPhone() As SearchStringField
            Get
                Return Me.addressPhoneField
            End Get
            Set
                ' addressPhone is a separate string filter from phone and fax, so matching one
                ' does not constrain the others.
                Me.addressPhoneField = value
            End Set
        End Property
        
        Public Property assignTasks() As SearchBooleanField
            Get
                Return Me.assignTasksField
            End Get
            Set
                ' The setter stores whatever SearchBooleanField it receives, including Nothing,
                ' which drops the assignTasks filter.
                Me.assignTasksField = value
            End Set
        End Property
        
        Public Property attention() As SearchStringField
            Get
                Return Me.attentionField
            End Get
            Set
                Me.attentionField = value
            End Set
        End Property
        
        Public Property billAddress() As SearchStringField
            Get
                Return Me.billAddressField
            End Get
            Set
                Me.billAddressField = value
            End Set
        End Property
        
        Public Property category() As SearchMultiSelectField
            Get
                Return Me.categoryField
            End Get
            Set
                ' The category filter's selected values are held inside the assigned
                ' SearchMultiSelectField, so this class never inspects or limits them.
                Me.categoryField = value
            End Set
        End Property
        
        Public Property city() As SearchStringField
            Get
                Return Me.cityField
            End Get
            Set
                Me.cityField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The brackets escape the Visual Basic keyword Class so it can serve as a property name.
        ''' XmlSerializer uses the bare name, so the element is written as class.
        ''' </summary>
        Public Property [class]() As SearchMultiSelectField
            Get
                Return Me.classField
            End Get
            Set
                Me.classField = value
            End Set
        End Property
        
        Public Property comments() As SearchStringField
            Get
                Return Me.commentsField
            End Get
            Set
                Me.commentsField = value
            End Set
        End Property
        
        Public Property commissionPlan() As SearchMultiSelectField
            Get
                Return Me.commissionPlanField
            End Get
            Set
                Me.commissionPlanField = value
            End Set
        End Property
        
        Public Property country() As SearchEnumMultiSelectField
            Get
                Return Me.countryField
            End Get
            Set
                ' Because country is enum-based, a country value the enumeration lacks cannot be
                ' expressed here, while the neighbouring address parts accept any text.
                Me.countryField = value
            End Set
        End Property
        
        Public Property county() As SearchStringField
            Get
                Return Me.countyField
            End Get
            Set
                Me.countyField = value
            End Set
        End Property
        
        Public Property dateCreated() As SearchDateField
            Get
                Return Me.dateCreatedField
            End Get
            Set
                Me.dateCreatedField = value
            End Set
        End Property
        
        Public Property defaultTaxReg() As SearchMultiSelectField
            Get
                Return Me.defaultTaxRegField
            End Get
            Set
                Me.defaultTaxRegField = value
            End Set
        End Property
        
        Public Property defaultTaxRegText() As SearchStringField
            Get
                Return Me.defaultTaxRegTextField
            End Get
            Set
                ' defaultTaxRegText is a string counterpart to the multi-select defaultTaxReg.
                ' Like the externalId pair, both can be set and both are then sent.
                Me.defaultTaxRegTextField = value
            End Set
        End Property
        
        Public Property department() As SearchMultiSelectField
            Get
                Return Me.departmentField
            End Get
            Set
                Me.departmentField = value
            End Set
        End Property
        
        Public Property eligibleForCommission() As SearchBooleanField
            Get
                Return Me.eligibleForCommissionField
            End Get
            Set
                Me.eligibleForCommissionField = value
            End Set
        End Property
        
        Public Property email() As SearchStringField
            Get
                Return Me.emailField
            End Get
            Set
                Me.emailField = value
            End Set
        End Property
        
        Public Property emailPreference() As SearchEnumMultiSelectField
            Get
                Return Me.emailPreferenceField
            End Get
            Set
                ' emailPreference, like globalSubscriptionStatus and language, takes enum values,
                ' whereas email matches as a string.
                Me.emailPreferenceField = value
            End Set
        End Property
        
        Public Property entityId() As SearchStringField
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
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
        
        Public Property fax() As SearchStringField
            Get
                Return Me.faxField
            End Get
            Set
                Me.faxField = value
            End Set
        End Property
        
        Public Property firstName() As SearchStringField
            Get
                Return Me.firstNameField
            End Get
            Set
                Me.firstNameField = value
            End Set
        End Property
        
        Public Property giveAccess() As SearchBooleanField
            Get
                Return Me.giveAccessField
            End Get
            Set
                Me.giveAccessField = value
            End Set
        End Property
        
        Public Property globalSubscriptionStatus() As SearchEnumMultiSelectField
            Get
                Return Me.globalSubscriptionStatusField
            End Get
            Set
                Me.globalSubscriptionStatusField = value
            End Set
        End Property
        
        Public Property group() As SearchMultiSelectField
            Get
                Return Me.groupField
            End Get
            Set
                Me.groupField = value
            End Set
        End Property
        
        Public Property hasDuplicates() As SearchBooleanField
            Get
                Return Me.hasDuplicatesField
            End Get
            Set
                ' hasDuplicates is a boolean filter like the other flags. Setting it to Nothing
                ' leaves duplicates unfiltered rather than filtering for false.
                Me.hasDuplicatesField = value
            End Set
        End Property
        
        Public Property image() As SearchStringField
            Get
                Return Me.imageField
            End Get
            Set
                Me.imageField = value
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
                ' internalIdNumber is the only SearchLongField in this class, so it is the only
                ' numeric comparison available on partners.
                Me.internalIdNumberField = value
            End Set
        End Property
        
        Public Property isDefaultBilling() As SearchBooleanField
            Get
                Return Me.isDefaultBillingField
            End Get
            Set
                Me.isDefaultBillingField = value
            End Set
        End Property
        
        Public Property isDefaultShipping() As SearchBooleanField
            Get
                Return Me.isDefaultShippingField
            End Get
            Set
                Me.isDefaultShippingField = value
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
        
        Public Property isPerson() As SearchBooleanField
            Get
                Return Me.isPersonField
            End Get
            Set
                Me.isPersonField = value
            End Set
        End Property
        
        Public Property language() As SearchEnumMultiSelectField
            Get
                Return Me.languageField
            End Get
            Set
                ' The language setter accepts any SearchEnumMultiSelectField. Which values are
                ' legal is decided by that type and the receiver, not by this class.
                Me.languageField = value
            End Set
        End Property
        
        Public Property lastModifiedDate() As SearchDateField
            Get
                Return Me.lastModifiedDateField
            End Get
            Set
                Me.lastModifiedDateField = value
            End Set
        End Property
        
        Public Property lastName() As SearchStringField
            Get
                Return Me.lastNameField
            End Get
            Set
                Me.lastNameField = value
            End Set
        End Property
        
        Public Property level() As SearchEnumMultiSelectField
            Get
                Return Me.levelField
            End Get
            Set
                Me.levelField = value
            End Set
        End Property
        
        Public Property location() As SearchMultiSelectField
            Get
                Return Me.locationField
            End Get
            Set
                ' location is one of the multi-select reference filters, together with class,
                ' department and subsidiary. Each is written as its own element, so setting
                ' several combines them in one request.
                Me.locationField = value
            End Set
        End Property
        
        Public Property middleName() As SearchStringField
            Get
                Return Me.middleNameField
            End Get
            Set
                Me.middleNameField = value
            End Set
        End Property
        
        Public Property otherRelationships() As SearchEnumMultiSelectField
            Get
                Return Me.otherRelationshipsField
            End Get
            Set
                Me.otherRelationshipsField = value
            End Set
        End Property
        
        Public Property parent() As SearchMultiSelectField
            Get
                Return Me.parentField
            End Get
            Set
                ' The parent setter stores a multi-select filter, so a search can match partners
                ' under any of several selected parents at once.
                Me.parentField = value
            End Set
        End Property
        
        Public Property partnerCode() As SearchStringField
            Get
                Return Me.partnerCodeField
            End Get
            Set
                Me.partnerCodeField = value
            End Set
        End Property
        
        Public Property permission() As SearchEnumMultiSelectField
            Get
                Return Me.permissionField
            End Get
            Set
                Me.permissionField = value
            End Set
        End Property
        
        Public Property phone() As SearchStringField
            Get
                Return Me.phoneField
            End Get
            Set
                Me.phoneField = value
            End Set
        End Property
        
        Public Property phoneticName() As SearchStringField
            Get
                Return Me.phoneticNameField
            End Get
            Set
                ' phoneticName is a plain string filter distinct from firstName, middleName and
                ' lastName.
                Me.phoneticNameField = value
            End Set
        End Property
        
        Public Property promoCode() As SearchMultiSelectField
            Get
                Return Me.promoCodeField
            End Get
            Set
                Me.promoCodeField = value
            End Set
        End Property
        
        Public Property salutation() As SearchStringField
            Get
                Return Me.salutationField
            End Get
            Set
                Me.salutationField = value
            End Set
        End Property
        
        Public Property shipAddress() As SearchStringField
            Get
                Return Me.shipAddressField
            End Get
            Set
                Me.shipAddressField = value
            End Set
        End Property
        
        Public Property state() As SearchStringField
            Get
                Return Me.stateField
            End Get
            Set
                ' state is typed as a string filter, unlike the enum-based country. Its text
                ' therefore passes through without any enumeration check here.
                Me.stateField = value
            End Set
        End Property
        
        Public Property subsidiary() As SearchMultiSelectField
            Get
                Return Me.subsidiaryField
            End Get
            Set
                Me.subsidiaryField = value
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
        ''' The property is named URL while its backing field is uRLField. The XML element takes the
        ''' property's spelling, URL, and XML names are case-sensitive, so renaming the property
        ''' changes what the receiver sees.
        ''' </summary>
        Public Property URL() As SearchStringField
            Get
                Return Me.uRLField
            End Get
            Set
                Me.uRLField = value
            End Set
        End Property
        
        Public Property zipCode() As SearchStringField
            Get
                Return Me.zipCodeField
            End Get
            Set
                Me.zipCodeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Each array entry is written as a customField element in the core namespace, which
        ''' differs from the class's common namespace, inside a wrapper element named after the
        ''' property. IsNullable false means an entry that is Nothing gets no xsi:nil element. A
        ''' Nothing array writes no wrapper, while an empty array writes an empty wrapper.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("customField", [Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com", IsNullable:=false)>  _
        Public Property customFieldList() As SearchCustomField()
            Get
                ' The getter returns the stored array itself. A caller that changes its elements
                ' therefore changes what will be serialized, without going through the setter.
                Return Me.customFieldListField
            End Get
            Set
                Me.customFieldListField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' NoteSearchAdvanced inherits SearchRecord and sits in the communication namespace. It is the
    ''' outer object of an advanced note search, pairing criteria, which decide the matching
    ''' records, with columns, which decide what comes back for each, plus optional saved-search
    ''' identifiers.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:communication_2018_2.general.webservices.netsuite.com")>  _
    Public Class NoteSearchAdvanced
        Inherits SearchRecord
        
        ''' <summary>
        ''' criteria holds a whole NoteSearch, so the note's own filters and the filters on joined
        ''' records all travel inside this one member.
        ''' </summary>
        Private criteriaField As NoteSearch
        
        ''' <summary>
        ''' columns has its own type, separate from the criteria type, so result columns and filters
        ''' are set independently and either may be left as Nothing.
        ''' </summary>
        Private columnsField As NoteSearchRow
        
        ''' <summary>
        ''' savedSearchId and savedSearchScriptId are plain strings that name a saved search in two
        ''' forms. Both are optional and independent of criteria and columns.
        ''' </summary>
        Private savedSearchIdField As String
        
        Private savedSearchScriptIdField As String
        
        Public Property criteria() As NoteSearch
            Get
                Return Me.criteriaField
            End Get
            Set
                ' The setter accepts Nothing, which omits the criteria element entirely. The
                ' search then rests only on the saved-search attributes or on what the receiver
                ' assumes.
                Me.criteriaField = value
            End Set
        End Property
        
        Public Property columns() As NoteSearchRow
            Get
                Return Me.columnsField
            End Get
            Set
                Me.columnsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The attribute mapping writes the value as an XML attribute of the enclosing element
        ''' rather than as a child element. A Nothing string writes no attribute, while an empty
        ''' string writes the attribute with no text.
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
        ''' savedSearchScriptId uses the same attribute mapping as savedSearchId. Setting both sends
        ''' both attributes, and nothing in this class chooses between them.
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
    ''' NoteSearch combines the note's own filters in basic with one optional filter object per
    ''' related record type. Every member is independent, so any subset may be set, and unset
    ''' members are left out of the XML.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:communication_2018_2.general.webservices.netsuite.com")>  _
    Public Class NoteSearch
        Inherits SearchRecord
        
        ''' <summary>
        ''' basic carries the filters on the note record itself, as a NoteSearchBasic. Every other
        ''' member filters a record related to the note.
        ''' </summary>
        Private basicField As NoteSearchBasic
        
        ''' <summary>
        ''' authorJoin, employeeJoin and userJoin all hold EmployeeSearchBasic. Only the property,
        ''' and hence the element name, tells the receiver which relation the employee filters apply
        ''' to, so assigning to the wrong one filters the wrong relation.
        ''' </summary>
        Private authorJoinField As EmployeeSearchBasic
        
        Private callJoinField As PhoneCallSearchBasic
        
        Private campaignJoinField As CampaignSearchBasic
        
        Private caseJoinField As SupportCaseSearchBasic
        
        Private contactJoinField As ContactSearchBasic
        
        Private customerJoinField As CustomerSearchBasic
        
        Private employeeJoinField As EmployeeSearchBasic
        
        ''' <summary>
        ''' entityJoin takes the general EntitySearchBasic alongside the specific contact, customer,
        ''' partner and vendor joins. Both the general join and a specific join can be set in the
        ''' same search.
        ''' </summary>
        Private entityJoinField As EntitySearchBasic
        
        Private eventJoinField As CalendarEventSearchBasic
        
        Private issueJoinField As IssueSearchBasic
        
        Private itemJoinField As ItemSearchBasic
        
        Private opportunityJoinField As OpportunitySearchBasic
        
        Private originatingLeadJoinField As OriginatingLeadSearchBasic
        
        ''' <summary>
        ''' partnerJoin is where PartnerSearchBasic from this file plugs in. Its fields then filter
        ''' the partner linked to each note.
        ''' </summary>
        Private partnerJoinField As PartnerSearchBasic
        
        Private solutionJoinField As SolutionSearchBasic
        
        Private taskJoinField As TaskSearchBasic
        
        Private transactionJoinField As TransactionSearchBasic
        
        Private userJoinField As EmployeeSearchBasic
        
        Private vendorJoinField As VendorSearchBasic
        
        ''' <summary>
        ''' customSearchJoin is an array, so several custom joins can be sent at once. Its XML shape
        ''' differs from the customFieldList arrays and is set by the attribute on the
        ''' customSearchJoin property.
        ''' </summary>
        Private customSearchJoinField() As CustomSearchJoin
        
        Public Property basic() As NoteSearchBasic
            Get
                Return Me.basicField
            End Get
            Set
                Me.basicField = value
            End Set
        End Property
        
        Public Property authorJoin() As EmployeeSearchBasic
            Get
                Return Me.authorJoinField
            End Get
            Set
                Me.authorJoinField = value
            End Set
        End Property
        
        Public Property callJoin() As PhoneCallSearchBasic
            Get
                Return Me.callJoinField
            End Get
            Set
                ' callJoin takes a PhoneCallSearchBasic, and the setter stores it without checking
                ' its contents.
                Me.callJoinField = value
            End Set
        End Property
        
        Public Property campaignJoin() As CampaignSearchBasic
            Get
                Return Me.campaignJoinField
            End Get
            Set
                Me.campaignJoinField = value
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
        
        Public Property contactJoin() As ContactSearchBasic
            Get
                Return Me.contactJoinField
            End Get
            Set
                Me.contactJoinField = value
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
        
        Public Property entityJoin() As EntitySearchBasic
            Get
                Return Me.entityJoinField
            End Get
            Set
                Me.entityJoinField = value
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
        
        Public Property issueJoin() As IssueSearchBasic
            Get
                Return Me.issueJoinField
            End Get
            Set
                Me.issueJoinField = value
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
        
        Public Property partnerJoin() As PartnerSearchBasic
            Get
                Return Me.partnerJoinField
            End Get
            Set
                ' Assigning a PartnerSearchBasic with no fields set still writes a partnerJoin
                ' element, only with no filter children. Assigning Nothing writes no element at
                ' all.
                Me.partnerJoinField = value
            End Set
        End Property
        
        Public Property solutionJoin() As SolutionSearchBasic
            Get
                Return Me.solutionJoinField
            End Get
            Set
                Me.solutionJoinField = value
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
                ' userJoin is stored separately from authorJoin even though both use the same
                ' type, so filters set on one never affect the other.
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
        ''' XmlElement without an XmlArray attribute writes each entry as a repeated
        ''' customSearchJoin sibling element with no wrapper, unlike customFieldList. A Nothing or
        ''' empty array writes no elements at all.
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
    ''' NoteSearchBasic sits in the common namespace and inherits SearchRecordBasic, like
    ''' PartnerSearchBasic. It holds the filters on the note record itself and enters a search
    ''' through NoteSearch.basic.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Public Class NoteSearchBasic
        Inherits SearchRecordBasic
        
        ''' <summary>
        ''' author is a multi-select reference filter on the note record. authorJoin in NoteSearch
        ''' instead filters on the author's own employee fields.
        ''' </summary>
        Private authorField As SearchMultiSelectField
        
        ''' <summary>
        ''' direction is the only boolean filter on notes. Nothing leaves direction unfiltered.
        ''' </summary>
        Private directionField As SearchBooleanField
        
        Private externalIdField As SearchMultiSelectField
        
        Private externalIdStringField As SearchStringField
        
        Private internalIdField As SearchMultiSelectField
        
        Private internalIdNumberField As SearchLongField
        
        ''' <summary>
        ''' note and title are the two text filters here, and each is serialized separately.
        ''' </summary>
        Private noteField As SearchStringField
        
        ''' <summary>
        ''' noteDate is the only date filter on notes, held as a SearchDateField.
        ''' </summary>
        Private noteDateField As SearchDateField
        
        ''' <summary>
        ''' noteType is a multi-select filter, so a single search can match several note types at
        ''' once.
        ''' </summary>
        Private noteTypeField As SearchMultiSelectField
        
        Private titleField As SearchStringField
        
        Private customFieldListField() As SearchCustomField
        
        Public Property author() As SearchMultiSelectField
            Get
                Return Me.authorField
            End Get
            Set
                Me.authorField = value
            End Set
        End Property
        
        Public Property direction() As SearchBooleanField
            Get
                Return Me.directionField
            End Get
            Set
                Me.directionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' As in PartnerSearchBasic, externalId and externalIdString are separate filters of
        ''' different types, and setting both sends both.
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
        
        Public Property internalId() As SearchMultiSelectField
            Get
                Return Me.internalIdField
            End Get
            Set
                Me.internalIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' internalIdNumber is a Long comparison filter, in contrast to the multi-select internalId
        ''' above it.
        ''' </summary>
        Public Property internalIdNumber() As SearchLongField
            Get
                Return Me.internalIdNumberField
            End Get
            Set
                Me.internalIdNumberField = value
            End Set
        End Property
        
        Public Property note() As SearchStringField
            Get
                Return Me.noteField
            End Get
            Set
                Me.noteField = value
            End Set
        End Property
        
        Public Property noteDate() As SearchDateField
            Get
                Return Me.noteDateField
            End Get
            Set
                Me.noteDateField = value
            End Set
        End Property
        
        Public Property noteType() As SearchMultiSelectField
            Get
                Return Me.noteTypeField
            End Get
            Set
                Me.noteTypeField = value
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
        ''' The mapping matches PartnerSearchBasic.customFieldList: customField items in the core
        ''' namespace inside a wrapper, with no xsi:nil for Nothing entries, no wrapper for a
        ''' Nothing array and an empty wrapper for an empty one.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("customField", [Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com", IsNullable:=false)>  _
        Public Property customFieldList() As SearchCustomField()
            Get
                Return Me.customFieldListField
            End Get
            Set
                ' The setter keeps the given array reference, so later changes to that array's
                ' elements also reach serialization.
                Me.customFieldListField = value
            End Set
        End Property
    End Class
    
End Namespace
