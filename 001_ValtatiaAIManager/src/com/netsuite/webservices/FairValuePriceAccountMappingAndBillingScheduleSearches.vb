' Defines the data shapes that the XML serializer turns into search requests for fair value
' prices, item and global account mappings, billing schedules, item revisions and currency rates.
' Each record kind follows one pattern. A search class holds filter criteria as a basic part plus
' joins to related records. A row class mirrors that join layout with row types. An advanced class
' pairs one of each with two saved search references that are written as XML attributes. Every
' member is a private field behind a property with no checks, defaults or copying, so the object
' graph a caller builds is exactly what gets serialized, and members left as Nothing produce no
' XML.
Imports Valtatia.AI.Manager.com.netsuite.webservices
Namespace com.netsuite.webservices
'''<remarks/>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")> _
Public Class FairValuePriceSearch
    Inherits com.netsuite.webservices.SearchRecord

    ''' <summary>
    ''' Criteria on the fair value price record's own fields; it may stay Nothing when only joined
    ''' criteria are used, and then no basic element is written.
    ''' </summary>
    Private basicField As FairValuePriceSearchBasic

    ''' <summary>
    ''' Criteria applied to the related item, typed as ItemSearchBasic, the same shape a plain item
    ''' search would use.
    ''' </summary>
    Private itemJoinField As ItemSearchBasic

    ''' <summary>
    ''' Custom record joins are held in an array; Nothing and an empty array both result in no
    ''' customSearchJoin elements being written.
    ''' </summary>
    Private customSearchJoinField() As CustomSearchJoin

    '''<remarks/>
    Public Property basic() As FairValuePriceSearchBasic
        Get
            ' Returns the stored reference itself, so filters added to the returned object become
            ' part of this search without calling the setter again.
            Return Me.basicField
        End Get
        Set(value As FairValuePriceSearchBasic)
            Me.basicField = value
        End Set
    End Property

    '''<remarks/>
    Public Property itemJoin() As ItemSearchBasic
        Get
            Return Me.itemJoinField
        End Get
        Set(value As ItemSearchBasic)
            Me.itemJoinField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("customSearchJoin")> _
    Public Property customSearchJoin() As CustomSearchJoin()
        Get
            ' The XmlElement attribute flattens the array: two entries become two sibling
            ' customSearchJoin elements directly under this search, with no wrapping list element.
            Return Me.customSearchJoinField
        End Get
        Set(value As CustomSearchJoin())
            ' Keeps the caller's array instance rather than a copy, so later changes to that array
            ' are serialized too.
            Me.customSearchJoinField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")> _
Public Class FairValuePriceSearchRow
    Inherits com.netsuite.webservices.SearchRow

    ''' <summary>
    ''' The row class matches FairValuePriceSearch member for member, with each search basic type
    ''' swapped for its row basic type, so a join used in the criteria has a same-named counterpart
    ''' here.
    ''' </summary>
    Private basicField As FairValuePriceSearchRowBasic

    ''' <summary>
    ''' ItemSearchRowBasic is a different type from the ItemSearchBasic used by the criteria class,
    ''' so the two item joins cannot be assigned to each other.
    ''' </summary>
    Private itemJoinField As ItemSearchRowBasic

    ''' <summary>
    ''' Row-side custom joins use CustomSearchRowBasic, while the criteria side uses
    ''' CustomSearchJoin; both are written under the same customSearchJoin element name.
    ''' </summary>
    Private customSearchJoinField() As CustomSearchRowBasic

    '''<remarks/>
    Public Property basic() As FairValuePriceSearchRowBasic
        Get
            Return Me.basicField
        End Get
        Set(value As FairValuePriceSearchRowBasic)
            Me.basicField = value
        End Set
    End Property

    '''<remarks/>
    Public Property itemJoin() As ItemSearchRowBasic
        Get
            Return Me.itemJoinField
        End Get
        Set(value As ItemSearchRowBasic)
            Me.itemJoinField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("customSearchJoin")> _
    Public Property customSearchJoin() As CustomSearchRowBasic()
        Get
            ' Serialized flat in the same way as the criteria array: one customSearchJoin element
            ' per entry and none when the array is Nothing or empty.
            Return Me.customSearchJoinField
        End Get
        Set(value As CustomSearchRowBasic())
            Me.customSearchJoinField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")> _
Public Class ItemAccountMappingSearchAdvanced
    Inherits com.netsuite.webservices.SearchRecord

    ''' <summary>
    ''' Criteria half of the advanced search, written as a criteria child element that holds an
    ''' ItemAccountMappingSearch.
    ''' </summary>
    Private criteriaField As ItemAccountMappingSearch

    ''' <summary>
    ''' Columns half, an ItemAccountMappingSearchRow whose joins use the same names as the criteria
    ''' joins.
    ''' </summary>
    Private columnsField As ItemAccountMappingSearchRow

    ''' <summary>
    ''' Because of the XmlAttribute marker on its property, this is written as an attribute of the
    ''' advanced search element, not as a child element; Nothing leaves the attribute out.
    ''' </summary>
    Private savedSearchIdField As String

    ''' <summary>
    ''' Also written as an attribute. Nothing here prevents both saved search references, one of
    ''' them, or neither from being sent, together with criteria and columns.
    ''' </summary>
    Private savedSearchScriptIdField As String

    '''<remarks/>
    Public Property criteria() As ItemAccountMappingSearch
        Get
            Return Me.criteriaField
        End Get
        Set(value As ItemAccountMappingSearch)
            Me.criteriaField = value
        End Set
    End Property

    '''<remarks/>
    Public Property columns() As ItemAccountMappingSearchRow
        Get
            Return Me.columnsField
        End Get
        Set(value As ItemAccountMappingSearchRow)
            Me.columnsField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property savedSearchId() As String
        Get
            Return Me.savedSearchIdField
        End Get
        Set(value As String)
            Me.savedSearchIdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property savedSearchScriptId() As String
        Get
            Return Me.savedSearchScriptIdField
        End Get
        Set(value As String)
            Me.savedSearchScriptIdField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")> _
Public Class ItemAccountMappingSearch
    Inherits com.netsuite.webservices.SearchRecord

    ''' <summary>
    ''' Own-field criteria for the item account mapping; the remaining fields are joins to
    ''' classification, department, two accounts, location, subsidiary and custom records.
    ''' </summary>
    Private basicField As ItemAccountMappingSearchBasic

    Private classJoinField As ClassificationSearchBasic

    Private departmentJoinField As DepartmentSearchBasic

    ''' <summary>
    ''' The destination and source account joins share the AccountSearchBasic type. Only the element
    ''' name, taken from the property name, tells them apart, so swapping them compiles without
    ''' complaint and renaming a property changes the XML.
    ''' </summary>
    Private destinationAccountJoinField As AccountSearchBasic

    Private locationJoinField As LocationSearchBasic

    ''' <summary>
    ''' Kept separate from destinationAccountJoinField; copying criteria between the two account
    ''' joins silently moves the filter to the other element.
    ''' </summary>
    Private sourceAccountJoinField As AccountSearchBasic

    Private subsidiaryJoinField As SubsidiarySearchBasic

    ''' <summary>
    ''' Written as repeated customSearchJoin elements directly under this search, one per entry.
    ''' </summary>
    Private customSearchJoinField() As CustomSearchJoin

    '''<remarks/>
    Public Property basic() As ItemAccountMappingSearchBasic
        Get
            ' Returns the stored object, so callers can fill criteria on it in place.
            Return Me.basicField
        End Get
        Set(value As ItemAccountMappingSearchBasic)
            Me.basicField = value
        End Set
    End Property

    '''<remarks/>
    Public Property classJoin() As ClassificationSearchBasic
        Get
            Return Me.classJoinField
        End Get
        Set(value As ClassificationSearchBasic)
            Me.classJoinField = value
        End Set
    End Property

    '''<remarks/>
    Public Property departmentJoin() As DepartmentSearchBasic
        Get
            Return Me.departmentJoinField
        End Get
        Set(value As DepartmentSearchBasic)
            Me.departmentJoinField = value
        End Set
    End Property

    '''<remarks/>
    Public Property destinationAccountJoin() As AccountSearchBasic
        Get
            Return Me.destinationAccountJoinField
        End Get
        Set(value As AccountSearchBasic)
            Me.destinationAccountJoinField = value
        End Set
    End Property

    '''<remarks/>
    Public Property locationJoin() As LocationSearchBasic
        Get
            Return Me.locationJoinField
        End Get
        Set(value As LocationSearchBasic)
            Me.locationJoinField = value
        End Set
    End Property

    '''<remarks/>
    Public Property sourceAccountJoin() As AccountSearchBasic
        Get
            Return Me.sourceAccountJoinField
        End Get
        Set(value As AccountSearchBasic)
            Me.sourceAccountJoinField = value
        End Set
    End Property

    '''<remarks/>
    Public Property subsidiaryJoin() As SubsidiarySearchBasic
        Get
            Return Me.subsidiaryJoinField
        End Get
        Set(value As SubsidiarySearchBasic)
            Me.subsidiaryJoinField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("customSearchJoin")> _
    Public Property customSearchJoin() As CustomSearchJoin()
        Get
            Return Me.customSearchJoinField
        End Get
        Set(value As CustomSearchJoin())
            Me.customSearchJoinField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")> _
Public Class ItemAccountMappingSearchBasic
    Inherits com.netsuite.webservices.SearchRecordBasic

    ''' <summary>
    ''' Its XmlType attribute places this class in the common platform namespace, unlike the
    ''' accounting lists namespace of the search and row classes that hold it.
    ''' </summary>
    Private accountingBookField As SearchMultiSelectField

    ''' <summary>
    ''' Exposed through a property named [class] in brackets because class is a Visual Basic
    ''' keyword; the brackets are not part of the XML element name, which stays class.
    ''' </summary>
    Private classField As SearchMultiSelectField

    ''' <summary>
    ''' customDimension is the only member typed SearchMultiSelectCustomField; its neighbours use
    ''' plain SearchMultiSelectField.
    ''' </summary>
    Private customDimensionField As SearchMultiSelectCustomField

    Private departmentField As SearchMultiSelectField

    Private destinationAccountField As SearchMultiSelectField

    ''' <summary>
    ''' effectiveDate and endDate are separate SearchDateField criteria, and each can be set or left
    ''' Nothing on its own.
    ''' </summary>
    Private effectiveDateField As SearchDateField

    Private endDateField As SearchDateField

    ''' <summary>
    ''' externalId and externalIdString are two differently typed members with separate elements, as
    ''' are internalId and internalIdNumber; nothing here stops both members of a pair from being
    ''' filled.
    ''' </summary>
    Private externalIdField As SearchMultiSelectField

    Private externalIdStringField As SearchStringField

    Private internalIdField As SearchMultiSelectField

    ''' <summary>
    ''' internalIdNumber takes a SearchLongField, the numeric counterpart of the multi-select
    ''' internalId member.
    ''' </summary>
    Private internalIdNumberField As SearchLongField

    ''' <summary>
    ''' itemAccount is the only criterion in this class typed SearchEnumMultiSelectField.
    ''' </summary>
    Private itemAccountField As SearchEnumMultiSelectField

    Private locationField As SearchMultiSelectField

    Private sourceAccountField As SearchMultiSelectField

    Private subsidiaryField As SearchMultiSelectField

    ''' <summary>
    ''' Custom field criteria are serialized differently from customSearchJoin: a single
    ''' customFieldList wrapper element contains one customField element per entry, in the core
    ''' platform namespace.
    ''' </summary>
    Private customFieldListField() As SearchCustomField

    '''<remarks/>
    Public Property accountingBook() As SearchMultiSelectField
        Get
            Return Me.accountingBookField
        End Get
        Set(value As SearchMultiSelectField)
            Me.accountingBookField = value
        End Set
    End Property

    '''<remarks/>
    Public Property [class]() As SearchMultiSelectField
        Get
            Return Me.classField
        End Get
        Set(value As SearchMultiSelectField)
            Me.classField = value
        End Set
    End Property

    '''<remarks/>
    Public Property customDimension() As SearchMultiSelectCustomField
        Get
            Return Me.customDimensionField
        End Get
        Set(value As SearchMultiSelectCustomField)
            Me.customDimensionField = value
        End Set
    End Property

    '''<remarks/>
    Public Property department() As SearchMultiSelectField
        Get
            Return Me.departmentField
        End Get
        Set(value As SearchMultiSelectField)
            Me.departmentField = value
        End Set
    End Property

    '''<remarks/>
    Public Property destinationAccount() As SearchMultiSelectField
        Get
            Return Me.destinationAccountField
        End Get
        Set(value As SearchMultiSelectField)
            Me.destinationAccountField = value
        End Set
    End Property

    '''<remarks/>
    Public Property effectiveDate() As SearchDateField
        Get
            Return Me.effectiveDateField
        End Get
        Set(value As SearchDateField)
            Me.effectiveDateField = value
        End Set
    End Property

    '''<remarks/>
    Public Property endDate() As SearchDateField
        Get
            Return Me.endDateField
        End Get
        Set(value As SearchDateField)
            Me.endDateField = value
        End Set
    End Property

    '''<remarks/>
    Public Property externalId() As SearchMultiSelectField
        Get
            Return Me.externalIdField
        End Get
        Set(value As SearchMultiSelectField)
            Me.externalIdField = value
        End Set
    End Property

    '''<remarks/>
    Public Property externalIdString() As SearchStringField
        Get
            Return Me.externalIdStringField
        End Get
        Set(value As SearchStringField)
            Me.externalIdStringField = value
        End Set
    End Property

    '''<remarks/>
    Public Property internalId() As SearchMultiSelectField
        Get
            Return Me.internalIdField
        End Get
        Set(value As SearchMultiSelectField)
            Me.internalIdField = value
        End Set
    End Property

    '''<remarks/>
    Public Property internalIdNumber() As SearchLongField
        Get
            Return Me.internalIdNumberField
        End Get
        Set(value As SearchLongField)
            Me.internalIdNumberField = value
        End Set
    End Property

    '''<remarks/>
    Public Property itemAccount() As SearchEnumMultiSelectField
        Get
            Return Me.itemAccountField
        End Get
        Set(value As SearchEnumMultiSelectField)
            Me.itemAccountField = value
        End Set
    End Property

    '''<remarks/>
    Public Property location() As SearchMultiSelectField
        Get
            Return Me.locationField
        End Get
        Set(value As SearchMultiSelectField)
            Me.locationField = value
        End Set
    End Property

    '''<remarks/>
    Public Property sourceAccount() As SearchMultiSelectField
        Get
            Return Me.sourceAccountField
        End Get
        Set(value As SearchMultiSelectField)
            Me.sourceAccountField = value
        End Set
    End Property

    '''<remarks/>
    Public Property subsidiary() As SearchMultiSelectField
        Get
            Return Me.subsidiaryField
        End Get
        Set(value As SearchMultiSelectField)
            Me.subsidiaryField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("customField", [Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com", IsNullable:=False)> _
    Public Property customFieldList() As SearchCustomField()
        Get
            ' With IsNullable set to False on the item attribute, a Nothing entry in the array
            ' produces no element instead of a nil-marked one.
            Return Me.customFieldListField
        End Get
        Set(value As SearchCustomField())
            ' Stores the caller's array as given; entries added to it before serialization are
            ' still written out.
            Me.customFieldListField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")> _
Public Class ItemAccountMappingSearchRow
    Inherits com.netsuite.webservices.SearchRow

    ''' <summary>
    ''' Row side of the item account mapping search; every join matches the criteria class by name,
    ''' with the row basic type in place of the search basic type.
    ''' </summary>
    Private basicField As ItemAccountMappingSearchRowBasic

    Private classJoinField As ClassificationSearchRowBasic

    Private departmentJoinField As DepartmentSearchRowBasic

    ''' <summary>
    ''' destinationAccountJoinField and sourceAccountJoinField both use AccountSearchRowBasic, so
    ''' only the property name separates the destination columns from the source columns.
    ''' </summary>
    Private destinationAccountJoinField As AccountSearchRowBasic

    Private locationJoinField As LocationSearchRowBasic

    Private sourceAccountJoinField As AccountSearchRowBasic

    Private subsidiaryJoinField As SubsidiarySearchRowBasic

    ''' <summary>
    ''' Flattened into sibling customSearchJoin elements, like the criteria array.
    ''' </summary>
    Private customSearchJoinField() As CustomSearchRowBasic

    '''<remarks/>
    Public Property basic() As ItemAccountMappingSearchRowBasic
        Get
            Return Me.basicField
        End Get
        Set(value As ItemAccountMappingSearchRowBasic)
            Me.basicField = value
        End Set
    End Property

    '''<remarks/>
    Public Property classJoin() As ClassificationSearchRowBasic
        Get
            Return Me.classJoinField
        End Get
        Set(value As ClassificationSearchRowBasic)
            Me.classJoinField = value
        End Set
    End Property

    '''<remarks/>
    Public Property departmentJoin() As DepartmentSearchRowBasic
        Get
            Return Me.departmentJoinField
        End Get
        Set(value As DepartmentSearchRowBasic)
            Me.departmentJoinField = value
        End Set
    End Property

    '''<remarks/>
    Public Property destinationAccountJoin() As AccountSearchRowBasic
        Get
            Return Me.destinationAccountJoinField
        End Get
        Set(value As AccountSearchRowBasic)
            Me.destinationAccountJoinField = value
        End Set
    End Property

    '''<remarks/>
    Public Property locationJoin() As LocationSearchRowBasic
        Get
            Return Me.locationJoinField
        End Get
        Set(value As LocationSearchRowBasic)
            Me.locationJoinField = value
        End Set
    End Property

    '''<remarks/>
    Public Property sourceAccountJoin() As AccountSearchRowBasic
        Get
            Return Me.sourceAccountJoinField
        End Get
        Set(value As AccountSearchRowBasic)
            Me.sourceAccountJoinField = value
        End Set
    End Property

    '''<remarks/>
    Public Property subsidiaryJoin() As SubsidiarySearchRowBasic
        Get
            Return Me.subsidiaryJoinField
        End Get
        Set(value As SubsidiarySearchRowBasic)
            Me.subsidiaryJoinField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("customSearchJoin")> _
    Public Property customSearchJoin() As CustomSearchRowBasic()
        Get
            Return Me.customSearchJoinField
        End Get
        Set(value As CustomSearchRowBasic())
            Me.customSearchJoinField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")> _
Public Class GlobalAccountMappingSearchAdvanced
    Inherits com.netsuite.webservices.SearchRecord

    ''' <summary>
    ''' Same four-part shape as ItemAccountMappingSearchAdvanced, but bound to the global account
    ''' mapping types, so criteria and column objects cannot be moved between the two.
    ''' </summary>
    Private criteriaField As GlobalAccountMappingSearch

    Private columnsField As GlobalAccountMappingSearchRow

    ''' <summary>
    ''' Written as an attribute of the advanced search element; Nothing omits it.
    ''' </summary>
    Private savedSearchIdField As String

    ''' <summary>
    ''' Second saved search attribute, also optional and not checked against savedSearchIdField.
    ''' </summary>
    Private savedSearchScriptIdField As String

    '''<remarks/>
    Public Property criteria() As GlobalAccountMappingSearch
        Get
            Return Me.criteriaField
        End Get
        Set(value As GlobalAccountMappingSearch)
            Me.criteriaField = value
        End Set
    End Property

    '''<remarks/>
    Public Property columns() As GlobalAccountMappingSearchRow
        Get
            Return Me.columnsField
        End Get
        Set(value As GlobalAccountMappingSearchRow)
            Me.columnsField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property savedSearchId() As String
        Get
            Return Me.savedSearchIdField
        End Get
        Set(value As String)
            Me.savedSearchIdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property savedSearchScriptId() As String
        Get
            Return Me.savedSearchScriptIdField
        End Get
        Set(value As String)
            Me.savedSearchScriptIdField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")> _
Public Class GlobalAccountMappingSearch
    Inherits com.netsuite.webservices.SearchRecord

    ''' <summary>
    ''' The join layout matches ItemAccountMappingSearch and uses the same join types; only the
    ''' basic type differs, so a join object built for one mapping search can be assigned to the
    ''' other.
    ''' </summary>
    Private basicField As GlobalAccountMappingSearchBasic

    Private classJoinField As ClassificationSearchBasic

    Private departmentJoinField As DepartmentSearchBasic

    ''' <summary>
    ''' Shares AccountSearchBasic with sourceAccountJoinField; only the property name tells the two
    ''' account joins apart.
    ''' </summary>
    Private destinationAccountJoinField As AccountSearchBasic

    Private locationJoinField As LocationSearchBasic

    Private sourceAccountJoinField As AccountSearchBasic

    Private subsidiaryJoinField As SubsidiarySearchBasic

    ''' <summary>
    ''' Written as repeated customSearchJoin elements with no wrapper.
    ''' </summary>
    Private customSearchJoinField() As CustomSearchJoin

    '''<remarks/>
    Public Property basic() As GlobalAccountMappingSearchBasic
        Get
            Return Me.basicField
        End Get
        Set(value As GlobalAccountMappingSearchBasic)
            Me.basicField = value
        End Set
    End Property

    '''<remarks/>
    Public Property classJoin() As ClassificationSearchBasic
        Get
            Return Me.classJoinField
        End Get
        Set(value As ClassificationSearchBasic)
            Me.classJoinField = value
        End Set
    End Property

    '''<remarks/>
    Public Property departmentJoin() As DepartmentSearchBasic
        Get
            Return Me.departmentJoinField
        End Get
        Set(value As DepartmentSearchBasic)
            Me.departmentJoinField = value
        End Set
    End Property

    '''<remarks/>
    Public Property destinationAccountJoin() As AccountSearchBasic
        Get
            Return Me.destinationAccountJoinField
        End Get
        Set(value As AccountSearchBasic)
            Me.destinationAccountJoinField = value
        End Set
    End Property

    '''<remarks/>
    Public Property locationJoin() As LocationSearchBasic
        Get
            Return Me.locationJoinField
        End Get
        Set(value As LocationSearchBasic)
            Me.locationJoinField = value
        End Set
    End Property

    '''<remarks/>
    Public Property sourceAccountJoin() As AccountSearchBasic
        Get
            Return Me.sourceAccountJoinField
        End Get
        Set(value As AccountSearchBasic)
            Me.sourceAccountJoinField = value
        End Set
    End Property

    '''<remarks/>
    Public Property subsidiaryJoin() As SubsidiarySearchBasic
        Get
            Return Me.subsidiaryJoinField
        End Get
        Set(value As SubsidiarySearchBasic)
            Me.subsidiaryJoinField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("customSearchJoin")> _
    Public Property customSearchJoin() As CustomSearchJoin()
        Get
            Return Me.customSearchJoinField
        End Get
        Set(value As CustomSearchJoin())
            Me.customSearchJoinField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")> _
Public Class GlobalAccountMappingSearchRow
    Inherits com.netsuite.webservices.SearchRow

    ''' <summary>
    ''' Row counterpart of GlobalAccountMappingSearch, with row basic types in the same join
    ''' positions.
    ''' </summary>
    Private basicField As GlobalAccountMappingSearchRowBasic

    Private classJoinField As ClassificationSearchRowBasic

    Private departmentJoinField As DepartmentSearchRowBasic

    ''' <summary>
    ''' Again two members of type AccountSearchRowBasic; do not swap them when copying columns.
    ''' </summary>
    Private destinationAccountJoinField As AccountSearchRowBasic

    Private locationJoinField As LocationSearchRowBasic

    Private sourceAccountJoinField As AccountSearchRowBasic

    Private subsidiaryJoinField As SubsidiarySearchRowBasic

    ''' <summary>
    ''' Flattened into sibling customSearchJoin elements.
    ''' </summary>
    Private customSearchJoinField() As CustomSearchRowBasic

    '''<remarks/>
    Public Property basic() As GlobalAccountMappingSearchRowBasic
        Get
            Return Me.basicField
        End Get
        Set(value As GlobalAccountMappingSearchRowBasic)
            Me.basicField = value
        End Set
    End Property

    '''<remarks/>
    Public Property classJoin() As ClassificationSearchRowBasic
        Get
            Return Me.classJoinField
        End Get
        Set(value As ClassificationSearchRowBasic)
            Me.classJoinField = value
        End Set
    End Property

    '''<remarks/>
    Public Property departmentJoin() As DepartmentSearchRowBasic
        Get
            Return Me.departmentJoinField
        End Get
        Set(value As DepartmentSearchRowBasic)
            Me.departmentJoinField = value
        End Set
    End Property

    '''<remarks/>
    Public Property destinationAccountJoin() As AccountSearchRowBasic
        Get
            Return Me.destinationAccountJoinField
        End Get
        Set(value As AccountSearchRowBasic)
            Me.destinationAccountJoinField = value
        End Set
    End Property

    '''<remarks/>
    Public Property locationJoin() As LocationSearchRowBasic
        Get
            Return Me.locationJoinField
        End Get
        Set(value As LocationSearchRowBasic)
            Me.locationJoinField = value
        End Set
    End Property

    '''<remarks/>
    Public Property sourceAccountJoin() As AccountSearchRowBasic
        Get
            Return Me.sourceAccountJoinField
        End Get
        Set(value As AccountSearchRowBasic)
            Me.sourceAccountJoinField = value
        End Set
    End Property

    '''<remarks/>
    Public Property subsidiaryJoin() As SubsidiarySearchRowBasic
        Get
            Return Me.subsidiaryJoinField
        End Get
        Set(value As SubsidiarySearchRowBasic)
            Me.subsidiaryJoinField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("customSearchJoin")> _
    Public Property customSearchJoin() As CustomSearchRowBasic()
        Get
            Return Me.customSearchJoinField
        End Get
        Set(value As CustomSearchRowBasic())
            Me.customSearchJoinField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")> _
Public Class BillingScheduleSearchAdvanced
    Inherits com.netsuite.webservices.SearchRecord

    ''' <summary>
    ''' Billing schedule criteria; the advanced class follows the same criteria, columns and two
    ''' saved search attributes layout as the other advanced searches.
    ''' </summary>
    Private criteriaField As BillingScheduleSearch

    Private columnsField As BillingScheduleSearchRow

    ''' <summary>
    ''' Written as an attribute; Nothing omits it.
    ''' </summary>
    Private savedSearchIdField As String

    Private savedSearchScriptIdField As String

    '''<remarks/>
    Public Property criteria() As BillingScheduleSearch
        Get
            Return Me.criteriaField
        End Get
        Set(value As BillingScheduleSearch)
            Me.criteriaField = value
        End Set
    End Property

    '''<remarks/>
    Public Property columns() As BillingScheduleSearchRow
        Get
            Return Me.columnsField
        End Get
        Set(value As BillingScheduleSearchRow)
            Me.columnsField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property savedSearchId() As String
        Get
            Return Me.savedSearchIdField
        End Get
        Set(value As String)
            Me.savedSearchIdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property savedSearchScriptId() As String
        Get
            Return Me.savedSearchScriptIdField
        End Get
        Set(value As String)
            Me.savedSearchScriptIdField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")> _
Public Class BillingScheduleSearch
    Inherits com.netsuite.webservices.SearchRecord

    ''' <summary>
    ''' Billing schedule criteria consist of the basic part alone, with no joins and no custom join
    ''' array, so all filtering goes through this one member.
    ''' </summary>
    Private basicField As BillingScheduleSearchBasic

    '''<remarks/>
    Public Property basic() As BillingScheduleSearchBasic
        Get
            Return Me.basicField
        End Get
        Set(value As BillingScheduleSearchBasic)
            Me.basicField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")> _
Public Class BillingScheduleSearchRow
    Inherits com.netsuite.webservices.SearchRow

    ''' <summary>
    ''' The row side likewise has only the basic part, so no joined columns can be requested for
    ''' billing schedules.
    ''' </summary>
    Private basicField As BillingScheduleSearchRowBasic

    '''<remarks/>
    Public Property basic() As BillingScheduleSearchRowBasic
        Get
            Return Me.basicField
        End Get
        Set(value As BillingScheduleSearchRowBasic)
            Me.basicField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")> _
Public Class ItemRevisionSearchAdvanced
    Inherits com.netsuite.webservices.SearchRecord

    ''' <summary>
    ''' Criteria half of the item revision advanced search.
    ''' </summary>
    Private criteriaField As ItemRevisionSearch

    Private columnsField As ItemRevisionSearchRow

    ''' <summary>
    ''' Saved search reference written as an attribute, not as an element.
    ''' </summary>
    Private savedSearchIdField As String

    Private savedSearchScriptIdField As String

    '''<remarks/>
    Public Property criteria() As ItemRevisionSearch
        Get
            Return Me.criteriaField
        End Get
        Set(value As ItemRevisionSearch)
            Me.criteriaField = value
        End Set
    End Property

    '''<remarks/>
    Public Property columns() As ItemRevisionSearchRow
        Get
            Return Me.columnsField
        End Get
        Set(value As ItemRevisionSearchRow)
            Me.columnsField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property savedSearchId() As String
        Get
            Return Me.savedSearchIdField
        End Get
        Set(value As String)
            Me.savedSearchIdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property savedSearchScriptId() As String
        Get
            Return Me.savedSearchScriptIdField
        End Get
        Set(value As String)
            Me.savedSearchScriptIdField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")> _
Public Class ItemRevisionSearch
    Inherits com.netsuite.webservices.SearchRecord

    ''' <summary>
    ''' Item revision criteria: the basic part plus item and user joins, and no custom join array.
    ''' </summary>
    Private basicField As ItemRevisionSearchBasic

    Private itemJoinField As ItemSearchBasic

    ''' <summary>
    ''' The user join is typed EmployeeSearchBasic, so user criteria are built from employee search
    ''' fields.
    ''' </summary>
    Private userJoinField As EmployeeSearchBasic

    '''<remarks/>
    Public Property basic() As ItemRevisionSearchBasic
        Get
            Return Me.basicField
        End Get
        Set(value As ItemRevisionSearchBasic)
            Me.basicField = value
        End Set
    End Property

    '''<remarks/>
    Public Property itemJoin() As ItemSearchBasic
        Get
            Return Me.itemJoinField
        End Get
        Set(value As ItemSearchBasic)
            Me.itemJoinField = value
        End Set
    End Property

    '''<remarks/>
    Public Property userJoin() As EmployeeSearchBasic
        Get
            Return Me.userJoinField
        End Get
        Set(value As EmployeeSearchBasic)
            Me.userJoinField = value
        End Set
    End Property
End Class
'''<remarks/>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")> _
Public Class ItemRevisionSearchRow
    Inherits com.netsuite.webservices.SearchRow

    ''' <summary>
    ''' Row counterpart with the same three members, each using its row type.
    ''' </summary>
    Private basicField As ItemRevisionSearchRowBasic

    Private itemJoinField As ItemSearchRowBasic

    ''' <summary>
    ''' Row-side user join uses EmployeeSearchRowBasic, matching the employee typing of the criteria
    ''' join.
    ''' </summary>
    Private userJoinField As EmployeeSearchRowBasic

    '''<remarks/>
    Public Property basic() As ItemRevisionSearchRowBasic
        Get
            Return Me.basicField
        End Get
        Set(value As ItemRevisionSearchRowBasic)
            Me.basicField = value
        End Set
    End Property

    '''<remarks/>
    Public Property itemJoin() As ItemSearchRowBasic
        Get
            Return Me.itemJoinField
        End Get
        Set(value As ItemSearchRowBasic)
            Me.itemJoinField = value
        End Set
    End Property

    '''<remarks/>
    Public Property userJoin() As EmployeeSearchRowBasic
        Get
            Return Me.userJoinField
        End Get
        Set(value As EmployeeSearchRowBasic)
            Me.userJoinField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")> _
Public Class CurrencyRateSearchAdvanced
    Inherits com.netsuite.webservices.SearchRecord

    ''' <summary>
    ''' Criteria half of the currency rate advanced search, typed CurrencyRateSearch.
    ''' </summary>
    Private criteriaField As CurrencyRateSearch

    ''' <summary>
    ''' Columns half, typed CurrencyRateSearchRow.
    ''' </summary>
    Private columnsField As CurrencyRateSearchRow

    ''' <summary>
    ''' Written as an attribute of the advanced search element; Nothing omits it.
    ''' </summary>
    Private savedSearchIdField As String

    ''' <summary>
    ''' Second saved search attribute, independent of savedSearchIdField and not checked against it.
    ''' </summary>
    Private savedSearchScriptIdField As String

    '''<remarks/>
    Public Property criteria() As CurrencyRateSearch
        Get
            Return Me.criteriaField
        End Get
        Set(value As CurrencyRateSearch)
            Me.criteriaField = value
        End Set
    End Property

    '''<remarks/>
    Public Property columns() As CurrencyRateSearchRow
        Get
            Return Me.columnsField
        End Get
        Set(value As CurrencyRateSearchRow)
            Me.columnsField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property savedSearchId() As String
        Get
            Return Me.savedSearchIdField
        End Get
        Set(value As String)
            Me.savedSearchIdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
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
