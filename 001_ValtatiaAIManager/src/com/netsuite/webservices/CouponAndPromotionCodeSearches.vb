' Defines the XML request shapes for searching coupon codes, promotion codes and campaigns. Each
' advanced search type pairs a criteria object, which filters, with a row type that picks result
' columns, and it can also name a saved search by id or script id. The coupon and promotion
' criteria types wrap a basic filter set plus a join to employee filters. None of these types
' holds logic: callers set only the properties they need, and XmlSerializer omits null members, so
' an unset property adds no filter or column. Option Strict Off lets the file use implicit
' narrowing conversions and late binding.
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
    ''' Serializable and XmlType tie this class to the lists namespace, so its criteria and columns
    ''' elements are written in that namespace. DebuggerStepThrough makes the debugger step over
    ''' these plain accessors.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:marketing_2018_2.lists.webservices.netsuite.com")>  _
    Public Class CouponCodeSearchAdvanced
        Inherits SearchRecord
        
        ''' <summary>
        ''' Holds the filter side of the request. XmlSerializer writes elements in declaration
        ''' order, so criteria comes before columns; reordering these properties changes the element
        ''' order on the wire.
        ''' </summary>
        Private criteriaField As CouponCodeSearch
        
        ''' <summary>
        ''' Names the result columns to return. Left null, no columns element is written.
        ''' </summary>
        Private columnsField As CouponCodeSearchRow
        
        ''' <summary>
        ''' Serialized as an XML attribute on the search element, not as a child element. A null
        ''' value leaves the attribute out, so a plain criteria search carries no saved-search
        ''' reference.
        ''' </summary>
        Private savedSearchScriptIdField As String
        
        Private savedSearchIdField As String
        
        Public Property criteria() As CouponCodeSearch
            Get
                Return Me.criteriaField
            End Get
            Set
                Me.criteriaField = value
            End Set
        End Property
        
        Public Property columns() As CouponCodeSearchRow
            Get
                Return Me.columnsField
            End Get
            Set
                Me.columnsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The XmlAttribute marker is what moves this string into an attribute. Removing it would
        ''' turn it into a child element after columns.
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
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property savedSearchId() As String
            Get
                Return Me.savedSearchIdField
            End Get
            Set
                Me.savedSearchIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Criteria wrapper for coupon codes. It combines the coupon's own filters with filters on the
    ''' related employee record.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:marketing_2018_2.lists.webservices.netsuite.com")>  _
    Public Class CouponCodeSearch
        Inherits SearchRecord
        
        Private basicField As CouponCodeSearchBasic
        
        ''' <summary>
        ''' Applies employee filters through the join instead of to the coupon code itself. Null
        ''' means no join condition is sent.
        ''' </summary>
        Private userJoinField As EmployeeSearchBasic
        
        Public Property basic() As CouponCodeSearchBasic
            Get
                Return Me.basicField
            End Get
            Set
                Me.basicField = value
            End Set
        End Property
        
        Public Property userJoin() As EmployeeSearchBasic
            Get
                Return Me.userJoinField
            End Get
            Set
                Me.userJoinField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' The XmlType namespace here is the common platform one, unlike the lists namespace of the
    ''' wrappers. Each filter child of this type is therefore qualified with the platform namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Public Class CouponCodeSearchBasic
        Inherits SearchRecordBasic
        
        ''' <summary>
        ''' Every member here is an independent filter object, and only the non-null ones are
        ''' serialized. For example, setting just code and used sends a two-condition filter and
        ''' leaves the other nine out.
        ''' </summary>
        Private codeField As SearchStringField
        
        Private dateSentField As SearchDateField
        
        ''' <summary>
        ''' The same identifier is offered in two forms: a multi-select match against listed values,
        ''' and the string filter below, which takes a text operator.
        ''' </summary>
        Private externalIdField As SearchMultiSelectField
        
        Private externalIdStringField As SearchStringField
        
        ''' <summary>
        ''' id and internalIdNumber are both long-range filters. internalId, by contrast, selects
        ''' from a list of record references.
        ''' </summary>
        Private idField As SearchLongField
        
        Private internalIdField As SearchMultiSelectField
        
        Private internalIdNumberField As SearchLongField
        
        ''' <summary>
        ''' Multi-select filter that restricts results to codes belonging to the chosen promotions.
        ''' </summary>
        Private promotionField As SearchMultiSelectField
        
        Private recipientField As SearchMultiSelectField
        
        Private useCountField As SearchLongField
        
        ''' <summary>
        ''' Boolean filter on whether the code has been used. useCount, above, filters on the
        ''' numeric count instead.
        ''' </summary>
        Private usedField As SearchBooleanField
        
        Public Property code() As SearchStringField
            Get
                Return Me.codeField
            End Get
            Set
                Me.codeField = value
            End Set
        End Property
        
        Public Property dateSent() As SearchDateField
            Get
                Return Me.dateSentField
            End Get
            Set
                Me.dateSentField = value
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
        
        Public Property id() As SearchLongField
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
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
        
        Public Property promotion() As SearchMultiSelectField
            Get
                Return Me.promotionField
            End Get
            Set
                Me.promotionField = value
            End Set
        End Property
        
        Public Property recipient() As SearchMultiSelectField
            Get
                Return Me.recipientField
            End Get
            Set
                Me.recipientField = value
            End Set
        End Property
        
        Public Property useCount() As SearchLongField
            Get
                Return Me.useCountField
            End Get
            Set
                Me.useCountField = value
            End Set
        End Property
        
        Public Property used() As SearchBooleanField
            Get
                Return Me.usedField
            End Get
            Set
                Me.usedField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Same shape as the coupon advanced search but bound to promotion-code criteria and rows; the
    ''' saved-search attributes behave identically.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:marketing_2018_2.lists.webservices.netsuite.com")>  _
    Public Class PromotionCodeSearchAdvanced
        Inherits SearchRecord
        
        Private criteriaField As PromotionCodeSearch
        
        ''' <summary>
        ''' Picks which promotion-code columns come back. Left null, no columns element is written.
        ''' </summary>
        Private columnsField As PromotionCodeSearchRow
        
        Private savedSearchScriptIdField As String
        
        Private savedSearchIdField As String
        
        Public Property criteria() As PromotionCodeSearch
            Get
                Return Me.criteriaField
            End Get
            Set
                Me.criteriaField = value
            End Set
        End Property
        
        Public Property columns() As PromotionCodeSearchRow
            Get
                Return Me.columnsField
            End Get
            Set
                Me.columnsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Written as an attribute and omitted when null, like its coupon counterpart.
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
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property savedSearchId() As String
            Get
                Return Me.savedSearchIdField
            End Get
            Set
                Me.savedSearchIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Promotion criteria differ from the coupon criteria by also allowing custom-record joins,
    ''' serialized after basic and userJoin.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:marketing_2018_2.lists.webservices.netsuite.com")>  _
    Public Class PromotionCodeSearch
        Inherits SearchRecord
        
        Private basicField As PromotionCodeSearchBasic
        
        Private userJoinField As EmployeeSearchBasic
        
        ''' <summary>
        ''' Array of joins. A null array writes nothing, and an empty array also writes no elements.
        ''' </summary>
        Private customSearchJoinField() As CustomSearchJoin
        
        Public Property basic() As PromotionCodeSearchBasic
            Get
                Return Me.basicField
            End Get
            Set
                Me.basicField = value
            End Set
        End Property
        
        Public Property userJoin() As EmployeeSearchBasic
            Get
                Return Me.userJoinField
            End Get
            Set
                Me.userJoinField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlElement on an array property drops the wrapper element. Each entry becomes its own
        ''' sibling customSearchJoin element, so two joins produce two repeated elements directly
        ''' under the criteria.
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
    ''' Advanced search for campaigns, with the same criteria, columns and saved-search structure as
    ''' the two classes above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:marketing_2018_2.lists.webservices.netsuite.com")>  _
    Public Class CampaignSearchAdvanced
        Inherits SearchRecord
        
        Private criteriaField As CampaignSearch
        
        Private columnsField As CampaignSearchRow
        
        ''' <summary>
        ''' Declared before savedSearchScriptId here, unlike in the other two classes. Both are
        ''' attributes, though, so declaration order does not change the meaning of the XML.
        ''' </summary>
        Private savedSearchIdField As String
        
        Private savedSearchScriptIdField As String
        
        Public Property criteria() As CampaignSearch
            Get
                Return Me.criteriaField
            End Get
            Set
                Me.criteriaField = value
            End Set
        End Property
        
        Public Property columns() As CampaignSearchRow
            Get
                Return Me.columnsField
            End Get
            Set
                Me.columnsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Attribute form of the saved-search id. Null omits it, and the request then relies on
        ''' criteria alone.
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
    
End Namespace
