Namespace com.netsuite.webservices

    ''' <summary>
    ''' Subsidiary filters in the common namespace. Only properties that are not Nothing are
    ''' serialized, so an instance with nothing set sends no conditions.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Public Class MseSubsidiarySearchBasic
        Inherits SearchRecordBasic

        ''' <summary>
        ''' Member names become element names and declaration order sets element order. Renaming or
        ''' reordering any of these alters the request.
        ''' </summary>
        Private accountingBookField As SearchMultiSelectField

        ''' <summary>
        ''' accountingBookCurrency is its own element, separate from accountingBook. Setting
        ''' accountingBook does not filter on accountingBookCurrency, and setting one leaves the
        ''' other Nothing.
        ''' </summary>
        Private accountingBookCurrencyField As SearchMultiSelectField

        ''' <summary>
        ''' address here is a string filter, whereas EntityTaxRegistrationSearchBasic.address is a
        ''' multi-select. The two are not interchangeable.
        ''' </summary>
        Private addressField As SearchStringField

        ''' <summary>
        ''' city, state and zip are separate string filters from address. Putting a full address
        ''' into address does not fill them, so a search on city must set city itself.
        ''' </summary>
        Private cityField As SearchStringField

        ''' <summary>
        ''' country takes a SearchEnumMultiSelectField, not the SearchMultiSelectField used for
        ''' currency and the other references.
        ''' </summary>
        Private countryField As SearchEnumMultiSelectField

        ''' <summary>
        ''' currency and accountingBookCurrency share the SearchMultiSelectField type but are
        ''' different elements. A value assigned to one is not applied to the other.
        ''' </summary>
        Private currencyField As SearchMultiSelectField

        ''' <summary>
        ''' effectiveFrom and validUntil are independent date filters. Nothing here checks that one
        ''' precedes the other.
        ''' </summary>
        Private effectiveFromField As SearchDateField

        ''' <summary>
        ''' email, fax, phone and url are plain SearchStringField holders. Nothing in this class
        ''' checks the format of the text they carry.
        ''' </summary>
        Private emailField As SearchStringField

        ''' <summary>
        ''' externalId (multi-select) and externalIdString (string) are separate elements. Setting
        ''' one leaves the other Nothing.
        ''' </summary>
        Private externalIdField As SearchMultiSelectField

        Private externalIdStringField As SearchStringField

        Private faxField As SearchStringField

        ''' <summary>
        ''' internalId selects references, while internalIdNumber compares the id as a long. Both go
        ''' out if both are set.
        ''' </summary>
        Private internalIdField As SearchMultiSelectField

        Private internalIdNumberField As SearchLongField

        ''' <summary>
        ''' isElimination, isInactive and primary are SearchBooleanField objects. Leaving one
        ''' Nothing omits that condition. An instance holding False is still written out and so
        ''' still filters.
        ''' </summary>
        Private isEliminationField As SearchBooleanField

        Private isInactiveField As SearchBooleanField

        ''' <summary>
        ''' legalName is a separate element from name and nameNoHierarchy. A condition on name does
        ''' not match against legalName.
        ''' </summary>
        Private legalNameField As SearchStringField

        ''' <summary>
        ''' name and nameNoHierarchy are separate string filters and either can be sent alone.
        ''' </summary>
        Private nameField As SearchStringField

        Private nameNoHierarchyField As SearchStringField

        ''' <summary>
        ''' nexus, subsidiary and taxEngine are multi-select reference filters with the same type as
        ''' currency. Which reference kind each accepts is fixed by the element it serializes to,
        ''' not by anything checked here.
        ''' </summary>
        Private nexusField As SearchMultiSelectField

        Private phoneField As SearchStringField

        Private primaryField As SearchBooleanField

        ''' <summary>
        ''' The amount and quantity filters are SearchDoubleField. A decimal value such as 0.1 has
        ''' no exact binary double form, so equality comparisons on amounts can miss.
        ''' </summary>
        Private purchaseOrderAmountField As SearchDoubleField

        Private purchaseOrderQuantityField As SearchDoubleField

        ''' <summary>
        ''' The Diff filters are independent elements. With purchaseOrderQuantity set to 3 and
        ''' receiptQuantity set to 1, purchaseOrderQuantityDiff stays Nothing, because nothing here
        ''' computes the 2.
        ''' </summary>
        Private purchaseOrderQuantityDiffField As SearchDoubleField

        Private receiptAmountField As SearchDoubleField

        Private receiptQuantityField As SearchDoubleField

        Private receiptQuantityDiffField As SearchDoubleField

        Private stateField As SearchStringField

        Private subsidiaryField As SearchMultiSelectField

        Private taxEngineField As SearchMultiSelectField

        ''' <summary>
        ''' taxIdNum and taxRegistrationNumber are distinct string elements. Filling one leaves the
        ''' other Nothing.
        ''' </summary>
        Private taxIdNumField As SearchStringField

        ''' <summary>
        ''' This filter also appears on EntityTaxRegistrationSearchBasic with the same
        ''' SearchStringField type.
        ''' </summary>
        Private taxRegistrationNumberField As SearchStringField

        ''' <summary>
        ''' tranPrefix is a plain string filter with no length or character check in this class.
        ''' </summary>
        Private tranPrefixField As SearchStringField

        Private urlField As SearchStringField

        Private validUntilField As SearchDateField

        Private zipField As SearchStringField

        ''' <summary>
        ''' customFieldListField holds the array reference it was given. Entries changed in that
        ''' array after assignment show up in the next serialized request.
        ''' </summary>
        Private customFieldListField() As SearchCustomField

        Public Property accountingBook() As SearchMultiSelectField
            Get
                ' The getter hands back the stored object itself, not a copy. A caller that
                ' changes the returned SearchMultiSelectField changes the filter held here.
                Return Me.accountingBookField
            End Get
            Set
                ' XmlSerializer reads and writes through these public properties, so the property
                ' name sets the element name. Renaming only the private field does not change the
                ' XML.
                Me.accountingBookField = value
            End Set
        End Property

        Public Property accountingBookCurrency() As SearchMultiSelectField
            Get
                Return Me.accountingBookCurrencyField
            End Get
            Set
                Me.accountingBookCurrencyField = value
            End Set
        End Property

        Public Property address() As SearchStringField
            Get
                ' Returns whatever SearchStringField was last assigned, or Nothing if address was
                ' never set.
                Return Me.addressField
            End Get
            Set
                ' No validation or copying takes place. Assigning Nothing later drops the address
                ' condition from the request.
                Me.addressField = value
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

        Public Property country() As SearchEnumMultiSelectField
            Get
                ' The getter returns the SearchEnumMultiSelectField as stored. Its enum values are
                ' serialized exactly as held.
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
            End Set
        End Property

        Public Property currency() As SearchMultiSelectField
            Get
                Return Me.currencyField
            End Get
            Set
                Me.currencyField = value
            End Set
        End Property

        Public Property effectiveFrom() As SearchDateField
            Get
                Return Me.effectiveFromField
            End Get
            Set
                ' effectiveFrom is stored as given. validUntil is not consulted, so a range where
                ' effectiveFrom falls after validUntil is kept as is.
                Me.effectiveFromField = value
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

        Public Property externalId() As SearchMultiSelectField
            Get
                Return Me.externalIdField
            End Get
            Set
                ' Assigning externalId does not clear externalIdString. If both are set, both
                ' conditions are sent.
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

        Public Property internalId() As SearchMultiSelectField
            Get
                Return Me.internalIdField
            End Get
            Set
                ' internalId and internalIdNumber are stored independently. Setting one never
                ' updates or clears the other.
                Me.internalIdField = value
            End Set
        End Property

        Public Property internalIdNumber() As SearchLongField
            Get
                Return Me.internalIdNumberField
            End Get
            Set
                ' The SearchLongField is kept by reference. Changing its values after assignment
                ' alters the pending condition.
                Me.internalIdNumberField = value
            End Set
        End Property

        Public Property isElimination() As SearchBooleanField
            Get
                Return Me.isEliminationField
            End Get
            Set
                Me.isEliminationField = value
            End Set
        End Property

        Public Property isInactive() As SearchBooleanField
            Get
                Return Me.isInactiveField
            End Get
            Set
                ' Setting isInactive to Nothing removes the condition entirely, which is not the
                ' same as filtering for False.
                Me.isInactiveField = value
            End Set
        End Property

        Public Property legalName() As SearchStringField
            Get
                Return Me.legalNameField
            End Get
            Set
                Me.legalNameField = value
            End Set
        End Property

        Public Property name() As SearchStringField
            Get
                Return Me.nameField
            End Get
            Set
                ' name is stored without trimming or other change. Any whitespace in the search
                ' value is sent as it stands.
                Me.nameField = value
            End Set
        End Property

        Public Property nameNoHierarchy() As SearchStringField
            Get
                Return Me.nameNoHierarchyField
            End Get
            Set
                Me.nameNoHierarchyField = value
            End Set
        End Property

        Public Property nexus() As SearchMultiSelectField
            Get
                Return Me.nexusField
            End Get
            Set
                Me.nexusField = value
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

        Public Property primary() As SearchBooleanField
            Get
                Return Me.primaryField
            End Get
            Set
                Me.primaryField = value
            End Set
        End Property

        Public Property purchaseOrderAmount() As SearchDoubleField
            Get
                Return Me.purchaseOrderAmountField
            End Get
            Set
                ' The SearchDoubleField is stored unchanged. Any rounding of the amount happens in
                ' the double value the caller put in it.
                Me.purchaseOrderAmountField = value
            End Set
        End Property

        Public Property purchaseOrderQuantity() As SearchDoubleField
            Get
                Return Me.purchaseOrderQuantityField
            End Get
            Set
                Me.purchaseOrderQuantityField = value
            End Set
        End Property

        Public Property purchaseOrderQuantityDiff() As SearchDoubleField
            Get
                Return Me.purchaseOrderQuantityDiffField
            End Get
            Set
                Me.purchaseOrderQuantityDiffField = value
            End Set
        End Property

        Public Property receiptAmount() As SearchDoubleField
            Get
                Return Me.receiptAmountField
            End Get
            Set
                ' receiptAmount is a separate condition from purchaseOrderAmount. Setting both
                ' sends two conditions.
                Me.receiptAmountField = value
            End Set
        End Property

        Public Property receiptQuantity() As SearchDoubleField
            Get
                Return Me.receiptQuantityField
            End Get
            Set
                Me.receiptQuantityField = value
            End Set
        End Property

        Public Property receiptQuantityDiff() As SearchDoubleField
            Get
                Return Me.receiptQuantityDiffField
            End Get
            Set
                Me.receiptQuantityDiffField = value
            End Set
        End Property

        Public Property state() As SearchStringField
            Get
                Return Me.stateField
            End Get
            Set
                Me.stateField = value
            End Set
        End Property

        Public Property subsidiary() As SearchMultiSelectField
            Get
                Return Me.subsidiaryField
            End Get
            Set
                ' subsidiary is a reference filter stored as given. Nothing here prevents it from
                ' naming the same records that internalId names.
                Me.subsidiaryField = value
            End Set
        End Property

        Public Property taxEngine() As SearchMultiSelectField
            Get
                Return Me.taxEngineField
            End Get
            Set
                Me.taxEngineField = value
            End Set
        End Property

        Public Property taxIdNum() As SearchStringField
            Get
                Return Me.taxIdNumField
            End Get
            Set
                Me.taxIdNumField = value
            End Set
        End Property

        Public Property taxRegistrationNumber() As SearchStringField
            Get
                Return Me.taxRegistrationNumberField
            End Get
            Set
                ' The SearchStringField is stored by reference. Reusing one instance for taxIdNum
                ' and taxRegistrationNumber makes a later change to it affect both conditions.
                Me.taxRegistrationNumberField = value
            End Set
        End Property

        Public Property tranPrefix() As SearchStringField
            Get
                Return Me.tranPrefixField
            End Get
            Set
                Me.tranPrefixField = value
            End Set
        End Property

        Public Property url() As SearchStringField
            Get
                Return Me.urlField
            End Get
            Set
                Me.urlField = value
            End Set
        End Property

        Public Property validUntil() As SearchDateField
            Get
                Return Me.validUntilField
            End Get
            Set
                ' validUntil is stored independently of effectiveFrom, so setting only one of them
                ' gives an open-ended date condition.
                Me.validUntilField = value
            End Set
        End Property

        Public Property zip() As SearchStringField
            Get
                Return Me.zipField
            End Get
            Set
                ' zip is the last scalar filter before customFieldList. Its position, together
                ' with the other properties' order, decides where it appears in the request.
                Me.zipField = value
            End Set
        End Property

        ''' <summary>
        ''' customFieldList goes out as a wrapper of customField items in the core namespace.
        ''' IsNullable:=False skips Nothing entries. A Nothing array omits the wrapper, but an empty
        ''' array writes it empty.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("customField", [Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com", IsNullable:=False)> _
        Public Property customFieldList() As SearchCustomField()
            Get
                ' Returns the same array instance that was assigned, so editing its elements
                ' through the getter changes what will be serialized.
                Return Me.customFieldListField
            End Get
            Set
                ' The array is not copied. Passing an empty array, rather than Nothing, still
                ' produces an empty customFieldList wrapper.
                Me.customFieldListField = value
            End Set
        End Property
    End Class
End Namespace
