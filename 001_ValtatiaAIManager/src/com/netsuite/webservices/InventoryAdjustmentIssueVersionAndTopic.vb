' Defines XML-serializable data classes for an inventory adjustment transaction and for
' support-list records (issue versions, related-issue lists, topics and topic solutions), mapped
' onto their schema namespaces by System.Xml.Serialization attributes. Each class is a plain
' property bag: every property reads and writes one private backing field with no validation, so
' any value, including Nothing, is accepted and stored as given. Top-level records inherit Record
' and reach their line collections through wrapper list classes, each pairing an item array with a
' replaceAll flag. Optional value-typed members come with a companion Specified flag that the
' serializer checks before writing and sets after reading.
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:inventory_2018_2.transactions.webservices.netsuite.com")>  _
    Public Class InventoryAdjustment
        Inherits Record
        
        ''' <summary>
        ''' Record references such as this one are reference types, so an unassigned field stays
        ''' Nothing and XmlSerializer leaves its element out of the output entirely.
        ''' </summary>
        Private postingPeriodField As RecordRef
        
        ''' <summary>
        ''' Date is a value type and cannot be Nothing; until assigned it holds Date.MinValue, so
        ''' presence in XML is governed by tranDateFieldSpecified rather than by this value.
        ''' </summary>
        Private tranDateField As Date
        
        ''' <summary>
        ''' XmlSerializer writes tranDate only while this flag is True, and sets it True when a
        ''' tranDate element is read. If a caller assigns tranDate but leaves this False, no
        ''' tranDate element is sent.
        ''' </summary>
        Private tranDateFieldSpecified As Boolean
        
        ''' <summary>
        ''' Paired with createdDateFieldSpecified under the same rule: the date is emitted only when
        ''' that flag is True.
        ''' </summary>
        Private createdDateField As Date
        
        ''' <summary>
        ''' Set True on deserialization when createdDate was present, which lets a reader tell a
        ''' real value from the Date.MinValue default.
        ''' </summary>
        Private createdDateFieldSpecified As Boolean
        
        ''' <summary>
        ''' A Nothing string is omitted from the output, while an empty string is still written as
        ''' an element.
        ''' </summary>
        Private tranIdField As String
        
        ''' <summary>
        ''' Emitted only when lastModifiedDateFieldSpecified is True; otherwise it stays at its
        ''' default.
        ''' </summary>
        Private lastModifiedDateField As Date
        
        ''' <summary>
        ''' Companion presence flag for lastModifiedDate, with the same write and read behaviour as
        ''' tranDateFieldSpecified.
        ''' </summary>
        Private lastModifiedDateFieldSpecified As Boolean
        
        Private subsidiaryField As RecordRef
        
        Private accountField As RecordRef
        
        Private customFormField As RecordRef
        
        ''' <summary>
        ''' A Double defaults to 0, so without the companion flag a value of zero and an absent
        ''' value would look the same.
        ''' </summary>
        Private estimatedTotalValueField As Double
        
        ''' <summary>
        ''' Setting this True with estimatedTotalValue at 0 sends an explicit zero; leaving it False
        ''' omits the element whatever the value holds.
        ''' </summary>
        Private estimatedTotalValueFieldSpecified As Boolean
        
        Private customerField As RecordRef
        
        Private departmentField As RecordRef
        
        Private classField As RecordRef
        
        ''' <summary>
        ''' Stored separately from locationField; the two are independent and setting one does not
        ''' touch the other.
        ''' </summary>
        Private adjLocationField As RecordRef
        
        Private locationField As RecordRef
        
        Private memoField As String
        
        ''' <summary>
        ''' The wrapper object carries both the inventory lines and its own replaceAll flag; leaving
        ''' this Nothing omits the whole inventoryList element.
        ''' </summary>
        Private inventoryListField As InventoryAdjustmentInventoryList
        
        Private accountingBookDetailListField As AccountingBookDetailList
        
        ''' <summary>
        ''' Held as a plain array; its XML shape, a wrapper element with one child per entry, comes
        ''' from the attribute on customFieldList.
        ''' </summary>
        Private customFieldListField() As CustomFieldRef
        
        ''' <summary>
        ''' Serialized as an XML attribute of the record element rather than as a child element; see
        ''' the internalId property.
        ''' </summary>
        Private internalIdField As String
        
        Private externalIdField As String
        
        '''<remarks/>
        Public Property postingPeriod() As RecordRef
            Get
                Return Me.postingPeriodField
            End Get
            Set
                Me.postingPeriodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property tranDate() As Date
            Get
                Return Me.tranDateField
            End Get
            Set
                Me.tranDateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property tranDateSpecified() As Boolean
            Get
                ' Marked XmlIgnore, so the flag itself never appears in XML; the serializer links
                ' it to tranDate by the name suffix Specified.
                Return Me.tranDateFieldSpecified
            End Get
            Set
                Me.tranDateFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property createdDate() As Date
            Get
                Return Me.createdDateField
            End Get
            Set
                Me.createdDateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property createdDateSpecified() As Boolean
            Get
                ' Like tranDateSpecified, this flag is invisible in XML and only controls whether
                ' createdDate is written.
                Return Me.createdDateFieldSpecified
            End Get
            Set
                Me.createdDateFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property tranId() As String
            Get
                Return Me.tranIdField
            End Get
            Set
                Me.tranIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property lastModifiedDate() As Date
            Get
                Return Me.lastModifiedDateField
            End Get
            Set
                Me.lastModifiedDateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property lastModifiedDateSpecified() As Boolean
            Get
                ' Returns whether lastModifiedDate will be written; a value set without this flag
                ' is dropped on output.
                Return Me.lastModifiedDateFieldSpecified
            End Get
            Set
                Me.lastModifiedDateFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property subsidiary() As RecordRef
            Get
                Return Me.subsidiaryField
            End Get
            Set
                Me.subsidiaryField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property account() As RecordRef
            Get
                Return Me.accountField
            End Get
            Set
                Me.accountField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property customForm() As RecordRef
            Get
                Return Me.customFormField
            End Get
            Set
                Me.customFormField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property estimatedTotalValue() As Double
            Get
                Return Me.estimatedTotalValueField
            End Get
            Set
                Me.estimatedTotalValueField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property estimatedTotalValueSpecified() As Boolean
            Get
                ' Reads True after deserialization only if the incoming XML carried
                ' estimatedTotalValue.
                Return Me.estimatedTotalValueFieldSpecified
            End Get
            Set
                Me.estimatedTotalValueFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property customer() As RecordRef
            Get
                Return Me.customerField
            End Get
            Set
                Me.customerField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property department() As RecordRef
            Get
                Return Me.departmentField
            End Get
            Set
                Me.departmentField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property [class]() As RecordRef
            Get
                ' The brackets escape the Visual Basic keyword Class, so the serializer still uses
                ' the element name class.
                Return Me.classField
            End Get
            Set
                Me.classField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property adjLocation() As RecordRef
            Get
                Return Me.adjLocationField
            End Get
            Set
                Me.adjLocationField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property location() As RecordRef
            Get
                ' Returns the reference stored by the setter, independent of adjLocation.
                Return Me.locationField
            End Get
            Set
                Me.locationField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property memo() As String
            Get
                Return Me.memoField
            End Get
            Set
                Me.memoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property inventoryList() As InventoryAdjustmentInventoryList
            Get
                ' Callers must create and assign an InventoryAdjustmentInventoryList before adding
                ' lines; nothing here creates one on demand.
                Return Me.inventoryListField
            End Get
            Set
                Me.inventoryListField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property accountingBookDetailList() As AccountingBookDetailList
            Get
                Return Me.accountingBookDetailListField
            End Get
            Set
                Me.accountingBookDetailListField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("customField", [Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com", IsNullable:=false)>  _
        Public Property customFieldList() As CustomFieldRef()
            Get
                ' The array is written as a customFieldList wrapper element holding one
                ' customField child per entry, with those children placed in the core platform
                ' namespace rather than the inventory namespace of this class. IsNullable false
                ' declares those entries as non-nillable.
                Return Me.customFieldListField
            End Get
            Set
                Me.customFieldListField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property internalId() As String
            Get
                ' Written as an attribute on the record element; when Nothing, no attribute is
                ' emitted.
                Return Me.internalIdField
            End Get
            Set
                Me.internalIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property externalId() As String
            Get
                ' Same attribute mapping as internalId, kept in its own field so both identifiers
                ' can be carried at once.
                Return Me.externalIdField
            End Get
            Set
                Me.externalIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:inventory_2018_2.transactions.webservices.netsuite.com")>  _
    Public Class InventoryAdjustmentInventoryList
        
        ''' <summary>
        ''' The XmlElement attribute on inventory flattens the array: each entry becomes a sibling
        ''' inventory element directly inside the list element, with no inner wrapper. A Nothing or
        ''' empty array produces no inventory children.
        ''' </summary>
        Private inventoryField() As InventoryAdjustmentInventory
        
        ''' <summary>
        ''' Initialised to True to match the DefaultValue(true) on replaceAll. XmlSerializer skips
        ''' an attribute whose value equals its declared default, so a new list writes no replaceAll
        ''' attribute, while one set to False writes replaceAll="false". An incoming element without
        ''' the attribute leaves this initial True in place.
        ''' </summary>
        Private replaceAllField As Boolean = true
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("inventory")>  _
        Public Property inventory() As InventoryAdjustmentInventory()
            Get
                Return Me.inventoryField
            End Get
            Set
                Me.inventoryField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute(true)>  _
        Public Property replaceAll() As Boolean
            Get
                ' Returns True unless a caller or incoming XML set it to False.
                Return Me.replaceAllField
            End Get
            Set
                Me.replaceAllField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:support_2018_2.lists.webservices.netsuite.com")>  _
    Public Class IssueVersionList
        
        ''' <summary>
        ''' Flattened like the inventory lines: each entry is serialized as a repeated issueVersion
        ''' element inside the list element.
        ''' </summary>
        Private issueVersionField() As IssueVersion
        
        ''' <summary>
        ''' Same default-matching rule as the other lists: True is never written, and only False
        ''' appears as an attribute.
        ''' </summary>
        Private replaceAllField As Boolean = true
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("issueVersion")>  _
        Public Property issueVersion() As IssueVersion()
            Get
                Return Me.issueVersionField
            End Get
            Set
                Me.issueVersionField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute(true)>  _
        Public Property replaceAll() As Boolean
            Get
                ' An absent attribute on input reads back as True because of the field
                ' initializer.
                Return Me.replaceAllField
            End Get
            Set
                Me.replaceAllField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:support_2018_2.lists.webservices.netsuite.com")>  _
    Public Class IssueVersion
        
        ''' <summary>
        ''' A Boolean defaults to False, so primarySpecified is what separates an explicit False
        ''' from an omitted value.
        ''' </summary>
        Private primaryField As Boolean
        
        ''' <summary>
        ''' Must be True for primary to be written; e.g. primary = True with this left False sends
        ''' no primary element.
        ''' </summary>
        Private primaryFieldSpecified As Boolean
        
        ''' <summary>
        ''' Version and build are independent references; either can be Nothing, and a Nothing one
        ''' is omitted on output.
        ''' </summary>
        Private versionField As RecordRef
        
        Private buildField As RecordRef
        
        '''<remarks/>
        Public Property primary() As Boolean
            Get
                Return Me.primaryField
            End Get
            Set
                Me.primaryField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property primarySpecified() As Boolean
            Get
                ' XmlIgnore keeps this flag out of the XML; it only gates whether primary is
                ' serialized.
                Return Me.primaryFieldSpecified
            End Get
            Set
                Me.primaryFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property version() As RecordRef
            Get
                Return Me.versionField
            End Get
            Set
                Me.versionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property build() As RecordRef
            Get
                Return Me.buildField
            End Get
            Set
                Me.buildField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:support_2018_2.lists.webservices.netsuite.com")>  _
    Public Class IssueRelatedIssuesList
        
        ''' <summary>
        ''' Each entry becomes a repeated issueRelatedIssues element directly inside the list
        ''' element, with no inner wrapper.
        ''' </summary>
        Private issueRelatedIssuesField() As IssueRelatedIssues
        
        ''' <summary>
        ''' Starts True to agree with DefaultValue(true), so the attribute appears in output only
        ''' when set to False.
        ''' </summary>
        Private replaceAllField As Boolean = true
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("issueRelatedIssues")>  _
        Public Property issueRelatedIssues() As IssueRelatedIssues()
            Get
                Return Me.issueRelatedIssuesField
            End Get
            Set
                Me.issueRelatedIssuesField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute(true)>  _
        Public Property replaceAll() As Boolean
            Get
                ' Returns the stored flag, which reads True unless changed after construction or
                ' set False by incoming XML.
                Return Me.replaceAllField
            End Get
            Set
                Me.replaceAllField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:support_2018_2.lists.webservices.netsuite.com")>  _
    Public Class Topic
        Inherits Record
        
        ''' <summary>
        ''' Strings left as Nothing are omitted on output; empty strings are still written.
        ''' </summary>
        Private titleField As String
        
        ''' <summary>
        ''' Refers to another topic by reference; nothing here checks that the reference is set or
        ''' that it differs from this topic.
        ''' </summary>
        Private parentTopicField As RecordRef
        
        Private descriptionField As String
        
        ''' <summary>
        ''' Defaults to False, which is indistinguishable from an explicit False unless
        ''' isInactiveFieldSpecified is consulted.
        ''' </summary>
        Private isInactiveField As Boolean
        
        ''' <summary>
        ''' Must be True for isInactive to be serialized; setting isInactive to True alone sends
        ''' nothing.
        ''' </summary>
        Private isInactiveFieldSpecified As Boolean
        
        Private longDescriptionField As String
        
        ''' <summary>
        ''' Wrapper holding the topic's solutions and its own replaceAll flag; Nothing omits the
        ''' solutionList element.
        ''' </summary>
        Private solutionListField As TopicSolutionList
        
        ''' <summary>
        ''' Mapped to an XML attribute through the internalId property, as on InventoryAdjustment.
        ''' </summary>
        Private internalIdField As String
        
        Private externalIdField As String
        
        '''<remarks/>
        Public Property title() As String
            Get
                Return Me.titleField
            End Get
            Set
                Me.titleField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property parentTopic() As RecordRef
            Get
                Return Me.parentTopicField
            End Get
            Set
                Me.parentTopicField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property isInactive() As Boolean
            Get
                Return Me.isInactiveField
            End Get
            Set
                Me.isInactiveField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property isInactiveSpecified() As Boolean
            Get
                ' XmlIgnore keeps this flag out of the XML; after deserialization it is True only
                ' if isInactive was present.
                Return Me.isInactiveFieldSpecified
            End Get
            Set
                Me.isInactiveFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property longDescription() As String
            Get
                Return Me.longDescriptionField
            End Get
            Set
                Me.longDescriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property solutionList() As TopicSolutionList
            Get
                ' No list is created on demand, so callers must assign a TopicSolutionList before
                ' adding solutions.
                Return Me.solutionListField
            End Get
            Set
                Me.solutionListField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property internalId() As String
            Get
                Return Me.internalIdField
            End Get
            Set
                ' Stored as given; an empty string is still written as an attribute, whereas
                ' Nothing is omitted.
                Me.internalIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property externalId() As String
            Get
                Return Me.externalIdField
            End Get
            Set
                Me.externalIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:support_2018_2.lists.webservices.netsuite.com")>  _
    Public Class TopicSolutionList
        
        ''' <summary>
        ''' Flattened like the other list arrays: every entry is serialized as a repeated solution
        ''' element inside the list element.
        ''' </summary>
        Private solutionField() As TopicSolution
        
        ''' <summary>
        ''' Matches DefaultValue(true), so a new list writes no replaceAll attribute until it is set
        ''' to False.
        ''' </summary>
        Private replaceAllField As Boolean = true
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("solution")>  _
        Public Property solution() As TopicSolution()
            Get
                Return Me.solutionField
            End Get
            Set
                Me.solutionField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute(true)>  _
        Public Property replaceAll() As Boolean
            Get
                Return Me.replaceAllField
            End Get
            Set
                Me.replaceAllField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:support_2018_2.lists.webservices.netsuite.com")>  _
    Public Class TopicSolution
        
        ''' <summary>
        ''' The solution reference and its message are stored independently; either may be Nothing
        ''' and is then omitted from the solution element.
        ''' </summary>
        Private solutionField As RecordRef
        
        ''' <summary>
        ''' Free text carried alongside the reference, written as a message element when not
        ''' Nothing.
        ''' </summary>
        Private messageField As String
        
        '''<remarks/>
        Public Property solution() As RecordRef
            Get
                Return Me.solutionField
            End Get
            Set
                Me.solutionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property message() As String
            Get
                ' Returns the stored message unchanged; no trimming or length checks apply.
                Return Me.messageField
            End Get
            Set
                Me.messageField = value
            End Set
        End Property
    End Class
    
End Namespace
