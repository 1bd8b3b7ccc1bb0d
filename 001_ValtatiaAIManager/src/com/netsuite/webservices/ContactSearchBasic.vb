' Holds the optional criteria for a basic contact search as a plain object that XmlSerializer
' writes to XML and reads back. Each criterion is a public property over a private field with no
' logic of its own. A caller builds a search by setting only the properties it wants and leaving
' the rest as Nothing. Reference-type members that are Nothing are left out by XmlSerializer, so
' only the criteria that were set appear in the XML. The class derives from SearchRecordBasic, so
' it can be passed wherever that base type is accepted.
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
    ''' The XmlType namespace puts this type, and by default the elements of its properties, into
    ''' one XML namespace; changing it changes every element the serializer writes or expects.
    ''' Serializable allows runtime serialization of the private fields. DebuggerStepThrough makes
    ''' the debugger step over these accessors. DesignerCategory "code" keeps visual designers from
    ''' opening the class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Public Class ContactSearchBasic
        Inherits SearchRecordBasic
        
        ''' <summary>
        ''' The private fields only back the public properties. XmlSerializer reads and writes the
        ''' public properties, so renaming a field does not change the XML. Every field starts as
        ''' Nothing, which means no criterion until a caller assigns one.
        ''' </summary>
        Private addressField As SearchStringField
        
        Private addresseeField As SearchStringField
        
        Private addressLabelField As SearchStringField
        
        Private addressPhoneField As SearchStringField
        
        Private attentionField As SearchStringField
        
        ''' <summary>
        ''' Boolean criteria such as this one use their own SearchBooleanField type. Leaving the
        ''' field as Nothing is different from assigning a criterion object, because Nothing drops
        ''' the element from the XML entirely.
        ''' </summary>
        Private availableOfflineField As SearchBooleanField
        
        Private categoryField As SearchMultiSelectField
        
        Private cityField As SearchStringField
        
        Private commentsField As SearchStringField
        
        Private companyField As SearchMultiSelectField
        
        Private contactRoleField As SearchMultiSelectField
        
        Private contactSourceField As SearchMultiSelectField
        
        ''' <summary>
        ''' Country is held as a SearchEnumMultiSelectField, while the neighbouring address parts
        ''' (city, county, state, zip code) are SearchStringField. A caller must build a different
        ''' criterion type for country than for those fields.
        ''' </summary>
        Private countryField As SearchEnumMultiSelectField
        
        Private countyField As SearchStringField
        
        ''' <summary>
        ''' Both date criteria in this class, this one and lastModifiedDate, use SearchDateField.
        ''' Each one is independent, so setting one does not constrain the other.
        ''' </summary>
        Private dateCreatedField As SearchDateField
        
        Private defaultTaxRegField As SearchMultiSelectField
        
        Private defaultTaxRegTextField As SearchStringField
        
        Private emailField As SearchStringField
        
        Private employerField As SearchStringField
        
        Private entityIdField As SearchStringField
        
        ''' <summary>
        ''' externalId and externalIdString are separate properties with different criterion types,
        ''' a multi-select and a string. Neither setter touches the other, so setting both sends
        ''' both elements.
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
        
        Private internalIdField As SearchMultiSelectField
        
        ''' <summary>
        ''' The internalId and internalIdNumber criteria are kept apart in the same way as the
        ''' external id pair. Assigning one leaves the other as it was.
        ''' </summary>
        Private internalIdNumberField As SearchLongField
        
        Private isDefaultBillingField As SearchBooleanField
        
        Private isDefaultShippingField As SearchBooleanField
        
        Private isInactiveField As SearchBooleanField
        
        Private isPrivateField As SearchBooleanField
        
        Private languageField As SearchEnumMultiSelectField
        
        Private lastModifiedDateField As SearchDateField
        
        Private lastNameField As SearchStringField
        
        Private levelField As SearchEnumMultiSelectField
        
        Private middleNameField As SearchStringField
        
        Private ownerField As SearchMultiSelectField
        
        Private permissionField As SearchEnumMultiSelectField
        
        Private phoneField As SearchStringField
        
        Private phoneticNameField As SearchStringField
        
        Private salutationField As SearchStringField
        
        Private stateField As SearchStringField
        
        Private subsidiaryField As SearchMultiSelectField
        
        Private titleField As SearchStringField
        
        Private typeField As SearchEnumMultiSelectField
        
        Private zipCodeField As SearchStringField
        
        ''' <summary>
        ''' Backs customFieldList. This array is the only member that holds a collection rather than
        ''' a single criterion, and it follows its own serialization rules, described at its
        ''' property.
        ''' </summary>
        Private customFieldListField() As SearchCustomField
        
        '''<remarks/>
        Public Property address() As SearchStringField
            Get
                ' Returns the stored instance itself, not a copy. Changing the returned criterion
                ' object changes this search. The same holds for every getter in the class.
                Return Me.addressField
            End Get
            Set
                ' Stores the given reference as it is, with no validation and no copy. Assigning
                ' Nothing clears the criterion, so its element is omitted from the next
                ' serialization. Every setter below behaves the same way.
                Me.addressField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property addressee() As SearchStringField
            Get
                Return Me.addresseeField
            End Get
            Set
                Me.addresseeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property addressLabel() As SearchStringField
            Get
                Return Me.addressLabelField
            End Get
            Set
                Me.addressLabelField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property addressPhone() As SearchStringField
            Get
                Return Me.addressPhoneField
            End Get
            Set
                Me.addressPhoneField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property attention() As SearchStringField
            Get
                Return Me.attentionField
            End Get
            Set
                Me.attentionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property availableOffline() As SearchBooleanField
            Get
                Return Me.availableOfflineField
            End Get
            Set
                Me.availableOfflineField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property category() As SearchMultiSelectField
            Get
                Return Me.categoryField
            End Get
            Set
                Me.categoryField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property city() As SearchStringField
            Get
                Return Me.cityField
            End Get
            Set
                Me.cityField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property comments() As SearchStringField
            Get
                Return Me.commentsField
            End Get
            Set
                Me.commentsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property company() As SearchMultiSelectField
            Get
                Return Me.companyField
            End Get
            Set
                Me.companyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property contactRole() As SearchMultiSelectField
            Get
                Return Me.contactRoleField
            End Get
            Set
                Me.contactRoleField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property contactSource() As SearchMultiSelectField
            Get
                Return Me.contactSourceField
            End Get
            Set
                Me.contactSourceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property country() As SearchEnumMultiSelectField
            Get
                Return Me.countryField
            End Get
            Set
                ' Because the setter keeps the caller's object, sharing one criterion instance
                ' between two search objects means a later change to it shows up in both.
                Me.countryField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property county() As SearchStringField
            Get
                Return Me.countyField
            End Get
            Set
                Me.countyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property dateCreated() As SearchDateField
            Get
                Return Me.dateCreatedField
            End Get
            Set
                Me.dateCreatedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property defaultTaxReg() As SearchMultiSelectField
            Get
                Return Me.defaultTaxRegField
            End Get
            Set
                Me.defaultTaxRegField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property defaultTaxRegText() As SearchStringField
            Get
                Return Me.defaultTaxRegTextField
            End Get
            Set
                Me.defaultTaxRegTextField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property email() As SearchStringField
            Get
                Return Me.emailField
            End Get
            Set
                Me.emailField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property employer() As SearchStringField
            Get
                Return Me.employerField
            End Get
            Set
                Me.employerField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property entityId() As SearchStringField
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property externalId() As SearchMultiSelectField
            Get
                Return Me.externalIdField
            End Get
            Set
                ' XmlSerializer uses the property name as the XML element name. Renaming
                ' externalId or any other public property renames the element on the wire.
                Me.externalIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property externalIdString() As SearchStringField
            Get
                Return Me.externalIdStringField
            End Get
            Set
                ' This setter stores a SearchStringField. Its element and the externalId element
                ' are written independently whenever each is not Nothing.
                Me.externalIdStringField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property fax() As SearchStringField
            Get
                Return Me.faxField
            End Get
            Set
                Me.faxField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property firstName() As SearchStringField
            Get
                Return Me.firstNameField
            End Get
            Set
                Me.firstNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property giveAccess() As SearchBooleanField
            Get
                Return Me.giveAccessField
            End Get
            Set
                Me.giveAccessField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property globalSubscriptionStatus() As SearchEnumMultiSelectField
            Get
                Return Me.globalSubscriptionStatusField
            End Get
            Set
                Me.globalSubscriptionStatusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property group() As SearchMultiSelectField
            Get
                Return Me.groupField
            End Get
            Set
                Me.groupField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property hasDuplicates() As SearchBooleanField
            Get
                Return Me.hasDuplicatesField
            End Get
            Set
                Me.hasDuplicatesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property image() As SearchStringField
            Get
                Return Me.imageField
            End Get
            Set
                Me.imageField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property internalId() As SearchMultiSelectField
            Get
                ' Returns the multi-select id criterion. The separate internalIdNumber property is
                ' not derived from it, and the reverse is also not true.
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
        Public Property isDefaultBilling() As SearchBooleanField
            Get
                Return Me.isDefaultBillingField
            End Get
            Set
                Me.isDefaultBillingField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property isDefaultShipping() As SearchBooleanField
            Get
                Return Me.isDefaultShippingField
            End Get
            Set
                Me.isDefaultShippingField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property isInactive() As SearchBooleanField
            Get
                ' As with the other Boolean criteria, Nothing here means "no condition". Any
                ' assigned SearchBooleanField is written out, including one whose own values were
                ' never set.
                Return Me.isInactiveField
            End Get
            Set
                Me.isInactiveField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property isPrivate() As SearchBooleanField
            Get
                Return Me.isPrivateField
            End Get
            Set
                Me.isPrivateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property language() As SearchEnumMultiSelectField
            Get
                Return Me.languageField
            End Get
            Set
                Me.languageField = value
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
        Public Property lastName() As SearchStringField
            Get
                Return Me.lastNameField
            End Get
            Set
                Me.lastNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property level() As SearchEnumMultiSelectField
            Get
                Return Me.levelField
            End Get
            Set
                Me.levelField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property middleName() As SearchStringField
            Get
                Return Me.middleNameField
            End Get
            Set
                Me.middleNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property owner() As SearchMultiSelectField
            Get
                Return Me.ownerField
            End Get
            Set
                Me.ownerField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property permission() As SearchEnumMultiSelectField
            Get
                Return Me.permissionField
            End Get
            Set
                Me.permissionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property phone() As SearchStringField
            Get
                Return Me.phoneField
            End Get
            Set
                Me.phoneField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property phoneticName() As SearchStringField
            Get
                Return Me.phoneticNameField
            End Get
            Set
                Me.phoneticNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property salutation() As SearchStringField
            Get
                Return Me.salutationField
            End Get
            Set
                Me.salutationField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property state() As SearchStringField
            Get
                Return Me.stateField
            End Get
            Set
                Me.stateField = value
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
        Public Property title() As SearchStringField
            Get
                Return Me.titleField
            End Get
            Set
                Me.titleField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property [type]() As SearchEnumMultiSelectField
            Get
                ' The property is named [type] in brackets because Type is a reserved word in
                ' Visual Basic. The serializer still uses the plain name type for the element.
                Return Me.typeField
            End Get
            Set
                ' Stores the enum multi-select criterion without checks, like the other setters.
                Me.typeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property zipCode() As SearchStringField
            Get
                ' zipCode is the last single-criterion property. Only customFieldList follows it,
                ' and it is handled differently.
                Return Me.zipCodeField
            End Get
            Set
                Me.zipCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("customField", [Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com", IsNullable:=false)>  _
        Public Property customFieldList() As SearchCustomField()
            Get
                ' The XmlArrayItem attribute makes the serializer write a customFieldList wrapper
                ' element that holds one customField element per array entry. Those item elements
                ' go into a different namespace from this class's own elements. IsNullable False
                ' means a Nothing entry is skipped rather than written as a nil element. An empty
                ' array gives an empty wrapper, while Nothing omits the wrapper completely.
                Return Me.customFieldListField
            End Get
            Set
                ' Keeps the caller's array. Replacing or editing its entries afterwards changes
                ' what the next serialization sends.
                Me.customFieldListField = value
            End Set
        End Property
    End Class
    
End Namespace
