' Holds the filters a basic time bill search can carry. These cover who and what the time was for,
' when it happened and was changed, approval and payroll flags, tax jurisdictions, the owning time
' sheet, and custom fields. Each property wraps a typed criterion whose class decides the
' comparison used, and each setter stores the given object unchanged. Nothing is required: the
' serializer writes only the non-null criteria. A search with only employee and date set therefore
' produces just those two filter elements.
Namespace com.netsuite.webservices

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Public Class TimeBillSearchBasic
        Inherits SearchRecordBasic

        ''' <summary>
        ''' approvalStatus takes a multi-select criterion, while approved takes a boolean one. They
        ''' are independent, and setting both sends both filters.
        ''' </summary>
        Private approvalStatusField As SearchMultiSelectField

        Private approvedField As SearchBooleanField

        Private billableField As SearchBooleanField

        Private classField As SearchMultiSelectField

        ''' <summary>
        ''' customer, employee, item, location, department and subsidiary are all multi-select
        ''' criteria. Each is sent as its own element when set.
        ''' </summary>
        Private customerField As SearchMultiSelectField

        Private dateField As SearchDateField

        Private dateCreatedField As SearchDateField

        Private departmentField As SearchMultiSelectField

        Private durationField As SearchDoubleField

        Private employeeField As SearchMultiSelectField

        Private exemptField As SearchBooleanField

        ''' <summary>
        ''' externalId and externalIdString filter through a multi-select and a string criterion
        ''' respectively, and either or both may be set.
        ''' </summary>
        Private externalIdField As SearchMultiSelectField

        Private externalIdStringField As SearchStringField

        ''' <summary>
        ''' internalId and internalIdNumber pair the same way, with a multi-select criterion and a
        ''' long criterion.
        ''' </summary>
        Private internalIdField As SearchMultiSelectField

        Private internalIdNumberField As SearchLongField

        Private itemField As SearchMultiSelectField

        ''' <summary>
        ''' lastModified and dateCreated are date criteria kept separate from date. Setting one
        ''' neither sets nor clears the others.
        ''' </summary>
        Private lastModifiedField As SearchDateField

        Private locationField As SearchMultiSelectField

        Private memoField As SearchStringField

        ''' <summary>
        ''' paidByPayroll and paidExternally are separate booleans. Nothing here ties them together,
        ''' so both may be set in one search.
        ''' </summary>
        Private paidByPayrollField As SearchBooleanField

        Private paidExternallyField As SearchBooleanField

        Private payItemField As SearchMultiSelectField

        Private productiveField As SearchBooleanField

        Private rejectionNoteField As SearchStringField

        ''' <summary>
        ''' status takes a boolean criterion, unlike approvalStatus, which takes a multi-select one.
        ''' </summary>
        Private statusField As SearchBooleanField

        Private subsidiaryField As SearchMultiSelectField

        ''' <summary>
        ''' The two jurisdiction criteria are stored separately, so setting one leaves the other
        ''' null and unsent.
        ''' </summary>
        Private temporaryLocalJurisdictionField As SearchMultiSelectField

        Private temporaryStateJurisdictionField As SearchMultiSelectField

        Private timeSheetField As SearchMultiSelectField

        ''' <summary>
        ''' type uses the enum variant of the multi-select criterion, and it is the only field of
        ''' that type in this class.
        ''' </summary>
        Private typeField As SearchEnumMultiSelectField

        Private utilizedField As SearchBooleanField

        ''' <summary>
        ''' Holds the custom field criteria. The array is kept by reference, so changing its entries
        ''' through another reference changes what is sent.
        ''' </summary>
        Private customFieldListField() As SearchCustomField

        ''' <summary>
        ''' Every property here follows this pattern: the getter returns the stored reference and
        ''' the setter overwrites it without checks. Setting Nothing therefore removes that filter
        ''' from the request.
        ''' </summary>
        Public Property approvalStatus() As SearchMultiSelectField
            Get
                Return Me.approvalStatusField
            End Get
            Set
                Me.approvalStatusField = value
            End Set
        End Property

        Public Property approved() As SearchBooleanField
            Get
                Return Me.approvedField
            End Get
            Set
                Me.approvedField = value
            End Set
        End Property

        Public Property billable() As SearchBooleanField
            Get
                Return Me.billableField
            End Get
            Set
                Me.billableField = value
            End Set
        End Property

        ''' <summary>
        ''' The brackets only escape the Visual Basic keyword Class; the serialized element name is
        ''' still class.
        ''' </summary>
        Public Property [class]() As SearchMultiSelectField
            Get
                Return Me.classField
            End Get
            Set
                Me.classField = value
            End Set
        End Property

        Public Property customer() As SearchMultiSelectField
            Get
                Return Me.customerField
            End Get
            Set
                Me.customerField = value
            End Set
        End Property

        ''' <summary>
        ''' Escaped in the same way because Date is a Visual Basic keyword. The element is named
        ''' date, and with employee also set the request carries a date element and an employee
        ''' element only.
        ''' </summary>
        Public Property [date]() As SearchDateField
            Get
                Return Me.dateField
            End Get
            Set
                Me.dateField = value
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

        Public Property department() As SearchMultiSelectField
            Get
                Return Me.departmentField
            End Get
            Set
                Me.departmentField = value
            End Set
        End Property

        ''' <summary>
        ''' duration is the only double criterion in this class. The other numeric filter,
        ''' internalIdNumber, is a long.
        ''' </summary>
        Public Property duration() As SearchDoubleField
            Get
                Return Me.durationField
            End Get
            Set
                Me.durationField = value
            End Set
        End Property

        Public Property employee() As SearchMultiSelectField
            Get
                Return Me.employeeField
            End Get
            Set
                Me.employeeField = value
            End Set
        End Property

        Public Property exempt() As SearchBooleanField
            Get
                Return Me.exemptField
            End Get
            Set
                Me.exemptField = value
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

        Public Property item() As SearchMultiSelectField
            Get
                Return Me.itemField
            End Get
            Set
                Me.itemField = value
            End Set
        End Property

        Public Property lastModified() As SearchDateField
            Get
                Return Me.lastModifiedField
            End Get
            Set
                Me.lastModifiedField = value
            End Set
        End Property

        Public Property location() As SearchMultiSelectField
            Get
                Return Me.locationField
            End Get
            Set
                Me.locationField = value
            End Set
        End Property

        Public Property memo() As SearchStringField
            Get
                Return Me.memoField
            End Get
            Set
                Me.memoField = value
            End Set
        End Property

        Public Property paidByPayroll() As SearchBooleanField
            Get
                Return Me.paidByPayrollField
            End Get
            Set
                Me.paidByPayrollField = value
            End Set
        End Property

        Public Property paidExternally() As SearchBooleanField
            Get
                Return Me.paidExternallyField
            End Get
            Set
                Me.paidExternallyField = value
            End Set
        End Property

        Public Property payItem() As SearchMultiSelectField
            Get
                Return Me.payItemField
            End Get
            Set
                Me.payItemField = value
            End Set
        End Property

        Public Property productive() As SearchBooleanField
            Get
                Return Me.productiveField
            End Get
            Set
                Me.productiveField = value
            End Set
        End Property

        Public Property rejectionNote() As SearchStringField
            Get
                Return Me.rejectionNoteField
            End Get
            Set
                Me.rejectionNoteField = value
            End Set
        End Property

        Public Property status() As SearchBooleanField
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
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

        ''' <summary>
        ''' Both jurisdiction properties share the multi-select type, so the same criterion object
        ''' could be assigned to both. A later change to that object would then affect both filters.
        ''' </summary>
        Public Property temporaryLocalJurisdiction() As SearchMultiSelectField
            Get
                Return Me.temporaryLocalJurisdictionField
            End Get
            Set
                Me.temporaryLocalJurisdictionField = value
            End Set
        End Property

        Public Property temporaryStateJurisdiction() As SearchMultiSelectField
            Get
                Return Me.temporaryStateJurisdictionField
            End Get
            Set
                Me.temporaryStateJurisdictionField = value
            End Set
        End Property

        Public Property timeSheet() As SearchMultiSelectField
            Get
                Return Me.timeSheetField
            End Get
            Set
                Me.timeSheetField = value
            End Set
        End Property

        Public Property type() As SearchEnumMultiSelectField
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
            End Set
        End Property

        Public Property utilized() As SearchBooleanField
            Get
                Return Me.utilizedField
            End Get
            Set
                Me.utilizedField = value
            End Set
        End Property

        ''' <summary>
        ''' Written as a customFieldList element holding one customField child per entry, in the
        ''' core namespace. Null entries are skipped, an empty array gives an empty wrapper, and a
        ''' null array gives none.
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
