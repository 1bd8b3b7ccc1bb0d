' Lists the filters a basic entity group search can carry: one property per searchable group
' attribute, plus custom fields. Each property holds a typed criterion object whose class sets the
' kind of comparison: string, multi-select, long, boolean or date. The properties are plain stores
' with no validation or defaults. The serializer writes only the non-null ones, so an instance
' with just groupName set yields a request with that one filter.
Namespace com.netsuite.webservices

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Public Class EntityGroupSearchBasic
        Inherits SearchRecordBasic

        Private emailField As SearchStringField

        ''' <summary>
        ''' externalId takes a multi-select criterion, while externalIdString takes a string
        ''' criterion. They are separate properties, and both are written if both are set.
        ''' </summary>
        Private externalIdField As SearchMultiSelectField

        Private externalIdStringField As SearchStringField

        Private groupNameField As SearchStringField

        Private groupOwnerField As SearchMultiSelectField

        Private groupTypeField As SearchMultiSelectField

        ''' <summary>
        ''' internalId uses a multi-select criterion, while internalIdNumber uses a long criterion.
        ''' They are stored independently, and each is sent only when non-null.
        ''' </summary>
        Private internalIdField As SearchMultiSelectField

        Private internalIdNumberField As SearchLongField

        ''' <summary>
        ''' Four boolean criteria follow, each its own object. Leaving one null sends no element for
        ''' it at all, which is not the same as sending a criterion whose value is false.
        ''' </summary>
        Private isDynamicField As SearchBooleanField

        Private isInactiveField As SearchBooleanField

        Private isManufacturingWorkCenterField As SearchBooleanField

        Private isPrivateField As SearchBooleanField

        Private laborResourcesField As SearchLongField

        Private lastModifiedDateField As SearchDateField

        Private machineResourcesField As SearchLongField

        Private subsidiaryField As SearchMultiSelectField

        Private workCalendarField As SearchMultiSelectField

        ''' <summary>
        ''' The entries may be any SearchCustomField instance. The array itself is stored by
        ''' reference, so replacing an entry through another reference to the same array changes
        ''' what is sent.
        ''' </summary>
        Private customFieldListField() As SearchCustomField

        ''' <summary>
        ''' Like every property in this class, the setter assigns the reference directly. A
        ''' criterion object shared between two searches therefore changes in both.
        ''' </summary>
        Public Property email() As SearchStringField
            Get
                Return Me.emailField
            End Get
            Set
                Me.emailField = value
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

        Public Property groupName() As SearchStringField
            Get
                Return Me.groupNameField
            End Get
            Set
                Me.groupNameField = value
            End Set
        End Property

        Public Property groupOwner() As SearchMultiSelectField
            Get
                Return Me.groupOwnerField
            End Get
            Set
                Me.groupOwnerField = value
            End Set
        End Property

        Public Property groupType() As SearchMultiSelectField
            Get
                Return Me.groupTypeField
            End Get
            Set
                Me.groupTypeField = value
            End Set
        End Property

        ''' <summary>
        ''' The getter returns the stored reference, not a copy, so modifying the returned criterion
        ''' alters this search as well.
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

        Public Property isDynamic() As SearchBooleanField
            Get
                Return Me.isDynamicField
            End Get
            Set
                Me.isDynamicField = value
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

        Public Property isManufacturingWorkCenter() As SearchBooleanField
            Get
                Return Me.isManufacturingWorkCenterField
            End Get
            Set
                Me.isManufacturingWorkCenterField = value
            End Set
        End Property

        Public Property isPrivate() As SearchBooleanField
            Get
                Return Me.isPrivateField
            End Get
            Set
                Me.isPrivateField = value
            End Set
        End Property

        Public Property laborResources() As SearchLongField
            Get
                Return Me.laborResourcesField
            End Get
            Set
                Me.laborResourcesField = value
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

        Public Property machineResources() As SearchLongField
            Get
                Return Me.machineResourcesField
            End Get
            Set
                Me.machineResourcesField = value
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

        Public Property workCalendar() As SearchMultiSelectField
            Get
                Return Me.workCalendarField
            End Get
            Set
                Me.workCalendarField = value
            End Set
        End Property

        ''' <summary>
        ''' Serialized as a customFieldList wrapper element with one customField child per entry,
        ''' placed in the core namespace rather than this type's namespace. Null entries are not
        ''' written. An empty array still produces an empty wrapper, while a null array produces
        ''' none.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("customField", [Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com", IsNullable:=False)> _
        Public Property customFieldList() As SearchCustomField()
            Get
                Return Me.customFieldListField
            End Get
            Set
                Me.customFieldListField = value
            End Set
        End Property
    End Class
End Namespace
